-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the alert and keypad-message chain: the open/completed alert and unread message lists
-- (frmListaAlertasMensagens), the alert-handling window (frmEventoMensagem) and the screens its
-- side bar opens (frmRespostaProcedimento, frmCriarAlerta, frmMonitoramentoDedicadoEvento, frmEspelhaPR,
-- frmEspelhaGrupoPR, frmAuditoriaAlerta, frmOrdemServico, frmHistoricoImobilizador).
-- Alerts are rows of tbEvento and messages rows of tbMensagemTeclado, written by the trackers' server;
-- an alert is open while Status <> 'Concluído' and a message unread while FlagLida = 0, the same tests
-- the main window's counters use (Qry_Dalredex_Home_RetornaQtdeAlerta2 / ...QtdeMensagem2, 10_start.sql).
-- Re-runnable: mariadb -uroot Dalredex < 80_alertas.sql

USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Tables and columns
-- ---------------------------------------------------------------------------------------------

-- Where the alert happened (city/state), the fence that raised it (NomeTabela 'tbCercaAlvo',
-- 'tbCercaPoligono', 'tbCercaRota', ... and its id) and the reason shown under the title.
ALTER TABLE tbEvento ADD COLUMN IF NOT EXISTS Cidade     VARCHAR(50)  NULL;
ALTER TABLE tbEvento ADD COLUMN IF NOT EXISTS UF         VARCHAR(2)   NULL;
ALTER TABLE tbEvento ADD COLUMN IF NOT EXISTS NomeTabela VARCHAR(50)  NULL;
ALTER TABLE tbEvento ADD COLUMN IF NOT EXISTS idRegistro BIGINT       NULL;
ALTER TABLE tbEvento ADD COLUMN IF NOT EXISTS Motivo     VARCHAR(200) NULL;

-- Where the vehicle was when the driver sent the message (NULL: its last position is shown)
ALTER TABLE tbMensagemTeclado ADD COLUMN IF NOT EXISTS Latitude  DOUBLE       NULL;
ALTER TABLE tbMensagemTeclado ADD COLUMN IF NOT EXISTS Longitude DOUBLE       NULL;
ALTER TABLE tbMensagemTeclado ADD COLUMN IF NOT EXISTS Endereco  VARCHAR(120) NULL;

-- Analysis procedures (questions) of each kind of alert (Alerta = tbEvento.Descricao)
CREATE TABLE IF NOT EXISTS tbScriptPergunta (
    idScriptPergunta    INT          NOT NULL PRIMARY KEY,
    Alerta              VARCHAR(100) NOT NULL,
    Pergunta            VARCHAR(900) NOT NULL,
    FlagObrigatorio     TINYINT(1)   NOT NULL DEFAULT 0,
    Ordem               INT          NOT NULL DEFAULT 0,
    KEY ix_tbScriptPergunta (Alerta)
);

-- Answers given on an alert (Resposta 1 = answered)
CREATE TABLE IF NOT EXISTS tbScriptEvento (
    idScriptEvento      BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idEvento            BIGINT       NOT NULL,
    idScriptPergunta    INT          NOT NULL,
    Resposta            TINYINT      NOT NULL DEFAULT 1,
    RespTexto           TEXT         NOT NULL,
    DataResposta        DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbScriptEvento (idEvento, idScriptPergunta)
);

-- Theft reports made from an alert (Informar Sinistro); FlagAberto = 1 while the case is open
CREATE TABLE IF NOT EXISTS tbSinistroVeiculo (
    idSinistroVeiculo   BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idEvento            BIGINT       NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    FlagAberto          TINYINT(1)   NOT NULL DEFAULT 1,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbSinistroVeiculo (idVeiculo)
);

-- Rapid-response companies and groups, and the vehicles mirrored to them
CREATE TABLE IF NOT EXISTS tbEmpresaProntaResposta (
    idEmpresaProntaResposta BIGINT   NOT NULL PRIMARY KEY,
    Fantasia            VARCHAR(100) NOT NULL,
    RazaoSocial         VARCHAR(150) NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tbGrupoProntaResposta (
    idGrupoProntaResposta BIGINT     NOT NULL PRIMARY KEY,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(300) NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tbVeiculoProntaResposta (
    idVeiculoProntaResposta BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idEmpresaProntaResposta BIGINT   NULL,
    idGrupoProntaResposta BIGINT     NULL,
    Nome                VARCHAR(100) NOT NULL DEFAULT '',
    idUsuario           BIGINT       NOT NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbVeiculoProntaResposta (idVeiculo)
);

-- Service orders of a vehicle (installation, maintenance, removal)
CREATE TABLE IF NOT EXISTS tbOrdemServico (
    idOrdemServico      BIGINT       NOT NULL PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Tipo                VARCHAR(50)  NOT NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Aberta',
    Descricao           VARCHAR(300) NOT NULL DEFAULT '',
    Tecnico             VARCHAR(100) NOT NULL DEFAULT '',
    DataAbertura        DATETIME     NOT NULL,
    DataAgendamento     DATETIME     NULL,
    DataConclusao       DATETIME     NULL,
    KEY ix_tbOrdemServico (idVeiculo)
);

-- Immobiliser events reported by the trackers (Evento 'Bloqueio', 'Desbloqueio', 'Contra-Senha Aceita', ...)
CREATE TABLE IF NOT EXISTS tbHistoricoImobilizador (
    idHistoricoImobilizador BIGINT   NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    Data                DATETIME     NOT NULL,
    Evento              VARCHAR(50)  NOT NULL,
    Origem              VARCHAR(50)  NOT NULL DEFAULT 'Equipamento',
    Latitude            DOUBLE       NULL,
    Longitude           DOUBLE       NULL,
    Endereco            VARCHAR(120) NULL,
    KEY ix_tbHistoricoImobilizador (idVeiculo, Data)
);

-- ---------------------------------------------------------------------------------------------
-- Rows the lists need
-- ---------------------------------------------------------------------------------------------
UPDATE tbEvento e JOIN tbUltimaPosicao up ON up.idVeiculo = e.idVeiculo
   SET e.Cidade = up.Cidade, e.UF = up.UF
 WHERE e.idEvento <= 5 AND e.Cidade IS NULL;

INSERT IGNORE INTO tbScriptPergunta (idScriptPergunta, Alerta, Pergunta, FlagObrigatorio, Ordem) VALUES
    (1, 'Botão de Pânico',          'Contatar o motorista e confirmar a senha de segurança',        1, 1),
    (2, 'Botão de Pânico',          'Verificar se o veículo está em área de risco',                  0, 2),
    (3, 'Excesso de Velocidade',    'Orientar o motorista sobre o limite de velocidade da via',      0, 1),
    (4, 'Desengate de Carreta',     'Confirmar com o motorista se o desengate foi programado',       1, 1),
    (5, 'Desengate de Carreta',     'Acionar a gerenciadora de risco se não houver confirmação',     0, 2),
    (6, 'Alerta Criado - Sinistro', 'Tipo do Sinistro',                                              1, 1);

-- Kinds of manual alert of frmCriarAlerta (ValorLista = priority)
INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem)
SELECT l.NomeLista, l.ItemLista, l.ValorLista, l.Ordem FROM (
    SELECT 'TipoAlertaCriado' AS NomeLista, 'Sinistro' AS ItemLista, 'URGENTE' AS ValorLista, 1 AS Ordem
    UNION ALL SELECT 'TipoAlertaCriado', 'Suspeita de Roubo',   'URGENTE', 2
    UNION ALL SELECT 'TipoAlertaCriado', 'Contato do Motorista', 'NORMAL', 3
    UNION ALL SELECT 'TipoAlertaCriado', 'Outros',               'NORMAL', 4) l
WHERE NOT EXISTS (SELECT 1 FROM tbConteudoAuxiliar c WHERE c.NomeLista = l.NomeLista AND c.ItemLista = l.ItemLista);

INSERT IGNORE INTO tbEmpresaProntaResposta (idEmpresaProntaResposta, Fantasia, RazaoSocial) VALUES
    (1, 'Pronta Resposta Águia', 'Águia Segurança e Pronta Resposta Ltda'),
    (2, 'Escolta Sul',           'Escolta Sul Serviços de Segurança Ltda');

INSERT IGNORE INTO tbGrupoProntaResposta (idGrupoProntaResposta, Nome, Descricao) VALUES
    (1, 'Grupo PR São Paulo', 'Equipes de pronta resposta da Grande São Paulo'),
    (2, 'Grupo PR Interior',  'Equipes de pronta resposta do interior paulista');

INSERT IGNORE INTO tbOrdemServico (idOrdemServico, idVeiculo, Tipo, Status, Descricao, Tecnico, DataAbertura, DataAgendamento, DataConclusao) VALUES
    (1001, 1, 'Instalação', 'Concluída', 'Instalação do rastreador com bloqueio e teclado', 'Carlos Técnico', NOW() - INTERVAL 200 DAY, NOW() - INTERVAL 198 DAY, NOW() - INTERVAL 198 DAY),
    (1002, 1, 'Manutenção', 'Agendada',  'Revisão do chicote do bloqueio',                  'Carlos Técnico', NOW() - INTERVAL 2 DAY,   NOW() + INTERVAL 3 DAY,   NULL),
    (1003, 2, 'Instalação', 'Concluída', 'Instalação do rastreador com bloqueio',           'Ana Técnica',    NOW() - INTERVAL 90 DAY,  NOW() - INTERVAL 89 DAY,  NOW() - INTERVAL 89 DAY);

INSERT IGNORE INTO tbHistoricoImobilizador (idHistoricoImobilizador, idVeiculo, Data, Evento, Origem, Latitude, Longitude, Endereco) VALUES
    (1, 1, NOW() - INTERVAL 3 DAY,  'Bloqueio',    'Central',     -23.550520, -46.633308, 'Praça da Sé, 100 - Sé'),
    (2, 1, NOW() - INTERVAL 3 DAY + INTERVAL 40 MINUTE, 'Desbloqueio', 'Central', -23.550520, -46.633308, 'Praça da Sé, 100 - Sé'),
    (3, 1, NOW() - INTERVAL 20 DAY, 'Bloqueio',    'Equipamento', -23.561414, -46.655881, 'Avenida Paulista, 1000 - Bela Vista');

DELIMITER $$

-- 1 when an alert may be shown to the user: a vehicle the user sees, and central alerts only to internal users
DROP FUNCTION IF EXISTS fn80_AlertaVisivel $$
CREATE FUNCTION fn80_AlertaVisivel(p_idUsuario BIGINT, p_FlagUsuarioInterno INT, p_idVeiculo BIGINT, p_FlagCentral INT) RETURNS TINYINT
READS SQL DATA
BEGIN
    RETURN (COALESCE(p_FlagCentral, 0) = 0 OR COALESCE(p_FlagUsuarioInterno, 0) <> 0)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, p_idVeiculo) = 1;
END $$

-- ---------------------------------------------------------------------------------------------
-- frmListaAlertasMensagens
-- ---------------------------------------------------------------------------------------------

-- Open alerts (p_FlagMostraConcluido 0) or completed ones (1); 0/NULL vehicle or client and an
-- empty description mean all. Tempo = minutes open, Risco = 1 for urgent alerts.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Home_RetornaAlerta $$
CREATE PROCEDURE Qry_Dalredex_Home_RetornaAlerta(
    p_idUsuario BIGINT, p_idVeiculo BIGINT, p_FlagUsuarioInterno INT, p_Descricao VARCHAR(100),
    p_idCliente BIGINT, p_FlagMostraConcluido INT)
BEGIN
    SELECT c.Nome AS Cliente, v.Placa, v.Frota, ev.Descricao AS Alerta, ev.Status, ev.DataCriacao AS Data,
           CONCAT_WS(' - ', ev.Endereco, CONCAT_WS('/', ev.Cidade, ev.UF)) AS `Endereço`,
           TIMESTAMPDIFF(MINUTE, ev.DataCriacao, COALESCE(ev.DataConclusao, NOW())) AS Tempo,
           us.Nome AS `Em Tratamento Por`, ev.DataConclusao AS `Data Conclusão`, uc.Nome AS `Concluído Por`,
           ev.Prioridade, IF(ev.Prioridade = 'URGENTE', 1, 0) AS Risco,
           ev.idEvento AS idSistema, v.idVeiculo, v.idCliente, COALESCE(v.idEquipamento, 0) AS idEquipamento
      FROM tbEvento ev
      JOIN tbVeiculo v ON v.idVeiculo = ev.idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
      LEFT JOIN tbUsuario us ON us.idUsuario = ev.idUsuarioTratamento
      LEFT JOIN tbUsuario uc ON uc.idUsuario = ev.idUsuarioConclusao
     WHERE IF(COALESCE(p_FlagMostraConcluido, 0) = 1, ev.Status = 'Concluído', ev.Status <> 'Concluído')
       AND (COALESCE(p_idVeiculo, 0) = 0 OR ev.idVeiculo = p_idVeiculo)
       AND (COALESCE(p_idCliente, 0) = 0 OR v.idCliente = p_idCliente)
       AND (COALESCE(p_Descricao, '') = '' OR ev.Descricao = p_Descricao)
       AND fn80_AlertaVisivel(p_idUsuario, p_FlagUsuarioInterno, ev.idVeiculo, ev.FlagCentral)
     ORDER BY ev.Prioridade DESC, ev.DataCriacao;
END $$

-- Keypad messages in a period; p_FlagLida 0/1 unread/read (NULL both); p_FlagTipo is not used
DROP PROCEDURE IF EXISTS Qry_Dalredex_Home_RetornaMensagens $$
CREATE PROCEDURE Qry_Dalredex_Home_RetornaMensagens(
    p_idUsuario BIGINT, p_FlagTipo INT, p_FlagLida INT, p_DataInicio DATETIME, p_DataFim DATETIME,
    p_idVeiculo BIGINT, p_Mensagem VARCHAR(200), p_idCliente BIGINT)
BEGIN
    SELECT c.Nome AS Cliente, v.Placa, v.Frota, m.Mensagem, m.Conteudo AS `Conteúdo`, m.Data,
           m.idMensagemTeclado AS idSistema, v.idVeiculo, v.idCliente
      FROM tbMensagemTeclado m
      JOIN tbVeiculo v ON v.idVeiculo = m.idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE (p_FlagLida IS NULL OR m.FlagLida = p_FlagLida)
       AND m.Data BETWEEN COALESCE(p_DataInicio, '1900-01-01') AND COALESCE(p_DataFim, NOW() + INTERVAL 1 DAY)
       AND (COALESCE(p_idVeiculo, 0) = 0 OR m.idVeiculo = p_idVeiculo)
       AND (COALESCE(p_idCliente, 0) = 0 OR v.idCliente = p_idCliente)
       AND (COALESCE(p_Mensagem, '') = '' OR m.Mensagem = p_Mensagem)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, m.idVeiculo) = 1
     ORDER BY m.Data;
END $$

-- ---------------------------------------------------------------------------------------------
-- frmEventoMensagem: the alert or message shown
-- Internal users and the completed list get exactly the item asked for. Others get it while it is
-- still open, else (after concluding it) the first open one of the same kind; with p_idEventoTemp
-- (Next) the next open one of that kind after it. No row: nothing left to handle.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaDadosEvento $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaDadosEvento(
    p_idEvento BIGINT, p_TipoEvento VARCHAR(100), p_idEventoTemp BIGINT, p_idUsuario BIGINT,
    p_FlagUsuarioInterno INT, p_idVeiculo BIGINT, p_FlagConcluido INT)
BEGIN
    DECLARE v_id BIGINT DEFAULT NULL;
    IF COALESCE(p_FlagConcluido, 0) = 1 OR COALESCE(p_FlagUsuarioInterno, 0) <> 0 THEN
        SET v_id = p_idEvento;
    ELSE
        IF COALESCE(p_idEventoTemp, 0) = 0 THEN
            SELECT MAX(idEvento) INTO v_id FROM tbEvento WHERE idEvento = p_idEvento AND Status <> 'Concluído';
        ELSE
            SELECT MIN(ev.idEvento) INTO v_id FROM tbEvento ev
             WHERE ev.idEvento > p_idEventoTemp AND ev.Status <> 'Concluído'
               AND (COALESCE(p_TipoEvento, '') = '' OR ev.Descricao = p_TipoEvento)
               AND fn80_AlertaVisivel(p_idUsuario, p_FlagUsuarioInterno, ev.idVeiculo, ev.FlagCentral);
        END IF;
        IF v_id IS NULL THEN
            SELECT MIN(ev.idEvento) INTO v_id FROM tbEvento ev
             WHERE ev.idEvento <> COALESCE(p_idEventoTemp, 0) AND ev.Status <> 'Concluído'
               AND (COALESCE(p_TipoEvento, '') = '' OR ev.Descricao = p_TipoEvento)
               AND fn80_AlertaVisivel(p_idUsuario, p_FlagUsuarioInterno, ev.idVeiculo, ev.FlagCentral);
        END IF;
    END IF;

    SELECT ev.DataCriacao AS Data, COALESCE(ev.Latitude, up.Latitude, 0) AS Latitude,
           COALESCE(ev.Longitude, up.Longitude, 0) AS Longitude, v.Placa, v.Frota, ev.Descricao AS Alerta,
           ev.Status AS StatusEvento, ev.Observacao, CONCAT('Motivo: ', COALESCE(ev.Motivo, '')) AS Motivo,
           COALESCE(ev.Endereco, '') AS Endereco, COALESCE(ev.Cidade, '') AS Cidade, COALESCE(ev.UF, '') AS UF,
           v.TipoVeiculo AS Tipo, ev.idEvento AS idSistema, v.idVeiculo, COALESCE(v.idEquipamento, 0) AS idEquipamento,
           v.idCliente, COALESCE(ev.NomeTabela, '') AS NomeTabela, COALESCE(ev.idRegistro, 0) AS idRegistro,
           ev.idEvento AS idAlerta_Mensagem,
           (SELECT COUNT(*) FROM tbVeiculoGerenciadoraRiscoSeguradora vg JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = vg.idGerenciadoraRisco
             WHERE vg.idVeiculo = v.idVeiculo AND vg.Status = 'Aceito' AND g.FlagAssociacao = 1) AS FlagAssociacao,
           (SELECT COUNT(*) FROM tbVeiculoGerenciadoraRiscoSeguradora vg JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = vg.idGerenciadoraRisco
             WHERE vg.idVeiculo = v.idVeiculo AND vg.Status = 'Aceito' AND g.FlagAssociacao = 0) AS FlagGerenciadora,
           COALESCE((SELECT GROUP_CONCAT(g.NomeFantasia SEPARATOR ', ') FROM tbVeiculoGerenciadoraRiscoSeguradora vg JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = vg.idGerenciadoraRisco
             WHERE vg.idVeiculo = v.idVeiculo AND vg.Status = 'Aceito' AND g.FlagAssociacao = 1), '') AS Associacao,
           COALESCE((SELECT GROUP_CONCAT(g.NomeFantasia SEPARATOR ', ') FROM tbVeiculoGerenciadoraRiscoSeguradora vg JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = vg.idGerenciadoraRisco
             WHERE vg.idVeiculo = v.idVeiculo AND vg.Status = 'Aceito' AND g.FlagAssociacao = 0), '') AS Gerenciadora,
           IF(v.PendenciaFinanceira = 1, 2, 0) AS FlagFinanceiro,
           IF(COALESCE(p_FlagConcluido, 0) = 1, 0,
              (SELECT COUNT(*) FROM tbEvento o
                WHERE o.idEvento <> ev.idEvento AND o.Status <> 'Concluído' AND o.Descricao = ev.Descricao
                  AND fn80_AlertaVisivel(p_idUsuario, p_FlagUsuarioInterno, o.idVeiculo, o.FlagCentral))) AS QtdeEventosRestante
      FROM tbEvento ev
      JOIN tbVeiculo v ON v.idVeiculo = ev.idVeiculo
      LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
     WHERE ev.idEvento = v_id
       AND fn80_AlertaVisivel(p_idUsuario, p_FlagUsuarioInterno, ev.idVeiculo, ev.FlagCentral);
END $$

-- The same for a keypad message (p_idEvento = idMensagemTeclado, p_TipoEvento = the message)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaDadosMensagem $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaDadosMensagem(
    p_idEvento BIGINT, p_TipoEvento VARCHAR(200), p_idEventoTemp BIGINT, p_idUsuario BIGINT,
    p_FlagUsuarioInterno INT, p_idVeiculo BIGINT, p_FlagConcluido INT)
BEGIN
    DECLARE v_id BIGINT DEFAULT NULL;
    IF COALESCE(p_FlagConcluido, 0) = 1 OR COALESCE(p_FlagUsuarioInterno, 0) <> 0 THEN
        SET v_id = p_idEvento;
    ELSE
        IF COALESCE(p_idEventoTemp, 0) = 0 THEN
            SELECT MAX(idMensagemTeclado) INTO v_id FROM tbMensagemTeclado WHERE idMensagemTeclado = p_idEvento AND FlagLida = 0;
        ELSE
            SELECT MIN(m.idMensagemTeclado) INTO v_id FROM tbMensagemTeclado m
             WHERE m.idMensagemTeclado > p_idEventoTemp AND m.FlagLida = 0
               AND (COALESCE(p_TipoEvento, '') = '' OR m.Mensagem = p_TipoEvento)
               AND fn_Dalredex_VeiculoVisivel(p_idUsuario, m.idVeiculo) = 1;
        END IF;
        IF v_id IS NULL THEN
            SELECT MIN(m.idMensagemTeclado) INTO v_id FROM tbMensagemTeclado m
             WHERE m.idMensagemTeclado <> COALESCE(p_idEventoTemp, 0) AND m.FlagLida = 0
               AND (COALESCE(p_TipoEvento, '') = '' OR m.Mensagem = p_TipoEvento)
               AND fn_Dalredex_VeiculoVisivel(p_idUsuario, m.idVeiculo) = 1;
        END IF;
    END IF;

    SELECT m.Data, COALESCE(m.Latitude, up.Latitude, 0) AS Latitude, COALESCE(m.Longitude, up.Longitude, 0) AS Longitude,
           v.Placa, v.Frota, m.Mensagem AS Alerta, IF(m.FlagLida = 1, 'Lida', 'Não Lida') AS StatusEvento,
           '' AS Observacao, '' AS Motivo,
           COALESCE(m.Endereco, up.Endereco, '') AS Endereco, COALESCE(up.Cidade, '') AS Cidade, COALESCE(up.UF, '') AS UF,
           v.TipoVeiculo AS Tipo, m.idMensagemTeclado AS idSistema, v.idVeiculo,
           COALESCE(m.idEquipamento, v.idEquipamento, 0) AS idEquipamento, v.idCliente,
           '' AS NomeTabela, 0 AS idRegistro, m.idMensagemTeclado AS idAlerta_Mensagem,
           0 AS FlagAssociacao, 0 AS FlagGerenciadora, '' AS Associacao, '' AS Gerenciadora,
           IF(v.PendenciaFinanceira = 1, 2, 0) AS FlagFinanceiro,
           (SELECT COUNT(*) FROM tbMensagemTeclado o
             WHERE o.idMensagemTeclado <> m.idMensagemTeclado AND o.FlagLida = 0 AND o.Mensagem = m.Mensagem
               AND fn_Dalredex_VeiculoVisivel(p_idUsuario, o.idVeiculo) = 1) AS QtdeEventosRestante
      FROM tbMensagemTeclado m
      JOIN tbVeiculo v ON v.idVeiculo = m.idVeiculo
      LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
     WHERE m.idMensagemTeclado = v_id
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, m.idVeiculo) = 1;
END $$

-- The fields of a keypad message (Campo, Valor)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaCamposMensagem $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaCamposMensagem(p_idSistema BIGINT)
BEGIN
    SELECT t.Campo, t.Valor FROM (
        SELECT 1 AS Ordem, 'Mensagem' AS Campo, m.Mensagem AS Valor FROM tbMensagemTeclado m WHERE m.idMensagemTeclado = p_idSistema
        UNION ALL SELECT 2, 'Conteúdo', m.Conteudo FROM tbMensagemTeclado m WHERE m.idMensagemTeclado = p_idSistema
        UNION ALL SELECT 3, 'Data', DATE_FORMAT(m.Data, '%d/%m/%Y %H:%i:%s') FROM tbMensagemTeclado m WHERE m.idMensagemTeclado = p_idSistema
        UNION ALL SELECT 4, 'Lida', IF(m.FlagLida = 1, CONCAT('Sim, em ', DATE_FORMAT(m.DataLeitura, '%d/%m/%Y %H:%i:%s'), ' por ', COALESCE(u.Nome, '')), 'Não')
          FROM tbMensagemTeclado m LEFT JOIN tbUsuario u ON u.idUsuario = m.idUsuarioLeitura WHERE m.idMensagemTeclado = p_idSistema
    ) t ORDER BY t.Ordem;
END $$

-- Vehicle data as (Nome, Total) rows. The program reads rows by position: 1 owner, 3 fleet, 5 make,
-- 6 model, 7 status (frmTrocaStatus), 8 chassis, 9 RENAVAM. p_TipoGrade 1 (internal users) adds the tracker.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaDadosVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaDadosVeiculo(p_idVeiculo BIGINT, p_TipoGrade INT)
BEGIN
    SELECT t.Nome, t.Total FROM (
        SELECT 0 AS Ordem, 'Placa' AS Nome, v.Placa AS Total FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 1, 'Proprietário', v.Proprietario FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 2, 'Cliente', c.Nome FROM tbVeiculo v JOIN tbCliente c ON c.idCliente = v.idCliente WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 3, 'Frota', v.Frota FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 4, 'Tipo', v.TipoVeiculo FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 5, 'Marca', v.Marca FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 6, 'Modelo', v.Modelo FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 7, 'Status', UPPER(s.Status) FROM tbVeiculo v JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 8, 'Chassi', v.Chassi FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 9, 'RENAVAM', CAST(v.Renavam AS CHAR) FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 10, 'Cor', v.Cor FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 11, 'Ano', CONCAT(v.AnoFabricacao, '/', v.AnoModelo) FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 12, 'Motorista', COALESCE((SELECT mo.Nome FROM tbMotoristaVeiculo mv JOIN tbMotorista mo ON mo.idMotorista = mv.idMotorista
                                                     WHERE mv.idVeiculo = v.idVeiculo AND mv.DataFim IS NULL ORDER BY mv.DataInicio DESC LIMIT 1), '')
          FROM tbVeiculo v WHERE v.idVeiculo = p_idVeiculo
        UNION ALL SELECT 13, 'Equipamento', CONCAT(e.Modelo, ' - ', e.NumSerie) FROM tbVeiculo v JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
          WHERE v.idVeiculo = p_idVeiculo AND COALESCE(p_TipoGrade, 0) = 1
        UNION ALL SELECT 14, 'Chip', CONCAT(e.Operadora, ' ', e.Telefone) FROM tbVeiculo v JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
          WHERE v.idVeiculo = p_idVeiculo AND COALESCE(p_TipoGrade, 0) = 1
    ) t ORDER BY t.Ordem;
END $$

-- Inputs (p_FlagTipo 0) or outputs (1) of the vehicle with their state
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensor $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaVeiculoUltimoEstadoSensor(p_idUsuario BIGINT, p_idVeiculo BIGINT, p_FlagTipo INT)
BEGIN
    SELECT s.Nome, CASE WHEN s.Valor = 1 THEN cs.AcaoLigar ELSE cs.AcaoDesligar END AS Estado
      FROM tbSensorVeiculo s
      LEFT JOIN tbCategoriaSensor cs ON cs.idCategoriaSensor = s.idCategoriaSensor
     WHERE s.idVeiculo = p_idVeiculo AND s.FlagAtivo = 1
       AND s.Tipo = IF(COALESCE(p_FlagTipo, 0) = 1, 'Saída', 'Entrada')
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, s.idVeiculo) = 1
     ORDER BY s.Nome;
END $$

-- The analysis procedures of the alert with the latest answer to each
DROP PROCEDURE IF EXISTS Qry_Dalredex_Evento_RetornaProcedimentoAlerta $$
CREATE PROCEDURE Qry_Dalredex_Evento_RetornaProcedimentoAlerta(p_idSistema BIGINT, p_idUsuario BIGINT)
BEGIN
    SELECT sp.Pergunta AS Procedimento, IF(sp.FlagObrigatorio = 1, 'Sim', 'Não') AS `Obrigatório`,
           COALESCE(se.Resposta, 0) AS Resposta, COALESCE(se.RespTexto, '') AS RespTexto, sp.idScriptPergunta
      FROM tbEvento ev
      JOIN tbScriptPergunta sp ON sp.Alerta = ev.Descricao
      LEFT JOIN tbScriptEvento se ON se.idScriptEvento =
           (SELECT MAX(x.idScriptEvento) FROM tbScriptEvento x
             WHERE x.idEvento = ev.idEvento AND x.idScriptPergunta = sp.idScriptPergunta AND x.FakeDelete = 0)
     WHERE ev.idEvento = p_idSistema
     ORDER BY sp.Ordem, sp.idScriptPergunta;
END $$

-- frmRespostaProcedimento: `InsScriptEvento 0, idEvento, idPergunta, 1, 'text', 'date', 0`
DROP PROCEDURE IF EXISTS InsScriptEvento $$
CREATE PROCEDURE InsScriptEvento(
    p_idScriptEvento BIGINT, p_idEvento BIGINT, p_idScriptPergunta INT, p_Resposta INT, p_RespTexto TEXT,
    p_DataResposta DATETIME, p_FakeDelete INT)
BEGIN
    INSERT INTO tbScriptEvento (idEvento, idScriptPergunta, Resposta, RespTexto, DataResposta, FakeDelete)
    VALUES (p_idEvento, p_idScriptPergunta, COALESCE(p_Resposta, 1), COALESCE(p_RespTexto, ''),
            COALESCE(p_DataResposta, NOW()), COALESCE(p_FakeDelete, 0));
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    SELECT ev.idUsuarioTratamento, CAST(p_idEvento AS CHAR), NOW(), 'tbEvento', CONCAT('PROCEDIMENTO RESPONDIDO: ', sp.Pergunta)
      FROM tbEvento ev JOIN tbScriptPergunta sp ON sp.idScriptPergunta = p_idScriptPergunta
     WHERE ev.idEvento = p_idEvento;
END $$

-- ---------------------------------------------------------------------------------------------
-- frmEventoMensagem: actions
-- ---------------------------------------------------------------------------------------------

-- `Qry_Dalredex_Eventos_ConcluiAlerta idUsuario, idEvento, 'note'`
DROP PROCEDURE IF EXISTS Qry_Dalredex_Eventos_ConcluiAlerta $$
CREATE PROCEDURE Qry_Dalredex_Eventos_ConcluiAlerta(p_idUsuario BIGINT, p_idSistema BIGINT, p_Observacao TEXT)
BEGIN
    UPDATE tbEvento
       SET Status = 'Concluído', Observacao = CONCAT(Observacao, COALESCE(p_Observacao, '')),
           DataConclusao = NOW(), DataAlteracao = NOW(), idUsuarioConclusao = p_idUsuario
     WHERE idEvento = p_idSistema AND Status <> 'Concluído';
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    VALUES (p_idUsuario, CAST(p_idSistema AS CHAR), NOW(), 'tbEvento', 'CONCLUSÃO DO ALERTA');
END $$

-- `EXEC Qry_Dalredex_Eventos_MudaStatusAlerta @idUsuario, @idSistema, @Observacao, @StatusAlerta`
DROP PROCEDURE IF EXISTS Qry_Dalredex_Eventos_MudaStatusAlerta $$
CREATE PROCEDURE Qry_Dalredex_Eventos_MudaStatusAlerta(p_idUsuario BIGINT, p_idSistema BIGINT, p_Observacao TEXT, p_StatusAlerta VARCHAR(30))
BEGIN
    UPDATE tbEvento
       SET Observacao = CONCAT(Observacao, COALESCE(p_Observacao, '')), Status = COALESCE(p_StatusAlerta, Status),
           DataAlteracao = NOW(), idUsuarioTratamento = p_idUsuario
     WHERE idEvento = p_idSistema;
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    VALUES (p_idUsuario, CAST(p_idSistema AS CHAR), NOW(), 'tbEvento', 'OBSERVAÇÃO INSERIDA');
END $$

-- `Qry_Dalredex_Eventos_AtualizaUsuario idEvento, idUsuario`: the user now handling the alert
DROP PROCEDURE IF EXISTS Qry_Dalredex_Eventos_AtualizaUsuario $$
CREATE PROCEDURE Qry_Dalredex_Eventos_AtualizaUsuario(p_idEvento BIGINT, p_idUsuario BIGINT)
BEGIN
    UPDATE tbEvento SET idUsuarioTratamento = p_idUsuario, DataAlteracao = NOW()
     WHERE idEvento = p_idEvento AND Status <> 'Concluído';
END $$

-- `EXEC Qry_Dalredex_Eventos_LeMensagemTeclado idUsuario, idMensagem`
DROP PROCEDURE IF EXISTS Qry_Dalredex_Eventos_LeMensagemTeclado $$
CREATE PROCEDURE Qry_Dalredex_Eventos_LeMensagemTeclado(p_idUsuario BIGINT, p_idSistema BIGINT)
BEGIN
    UPDATE tbMensagemTeclado SET FlagLida = 1, DataLeitura = NOW(), idUsuarioLeitura = p_idUsuario
     WHERE idMensagemTeclado = p_idSistema AND FlagLida = 0;
END $$

-- `EXEC Qry_Dalredex_Eventos_InsereSinistroVeiculo idEvento, idUsuario`: answers 'code|message'
-- (1 = included). The vehicle goes to status Sinistro.
DROP PROCEDURE IF EXISTS Qry_Dalredex_Eventos_InsereSinistroVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Eventos_InsereSinistroVeiculo(p_idEvento BIGINT, p_idUsuario BIGINT)
BEGIN
    DECLARE v_idVeiculo BIGINT DEFAULT NULL;
    SELECT MAX(idVeiculo) INTO v_idVeiculo FROM tbEvento WHERE idEvento = p_idEvento;
    IF v_idVeiculo IS NULL THEN
        SELECT '0|Alerta não encontrado.' AS Retorno;
    ELSEIF EXISTS (SELECT 1 FROM tbSinistroVeiculo WHERE idVeiculo = v_idVeiculo AND FlagAberto = 1) THEN
        SELECT '0|Já existe um sinistro em aberto para este veículo.' AS Retorno;
    ELSE
        INSERT INTO tbSinistroVeiculo (idVeiculo, idEvento, idUsuario) VALUES (v_idVeiculo, p_idEvento, p_idUsuario);
        UPDATE tbVeiculo SET idStatusVeiculo = (SELECT idStatusVeiculo FROM tbStatusVeiculo WHERE Status = 'Sinistro' LIMIT 1)
         WHERE idVeiculo = v_idVeiculo;
        INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao, Prioridade)
        VALUES (p_idUsuario, CAST(p_idEvento AS CHAR), NOW(), 'tbEvento', 'SINISTRO INFORMADO', 'URGENTE');
        SELECT '1|Sinistro incluído com sucesso!' AS Retorno;
    END IF;
END $$

-- ---------------------------------------------------------------------------------------------
-- frmCriarAlerta (vehicle pop-up menu "Criar Alerta")
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_CriarAlerta_RetornaTipoEvento $$
CREATE PROCEDURE Qry_Dalredex_Operacao_CriarAlerta_RetornaTipoEvento()
BEGIN
    SELECT ItemLista AS Nome, idConteudoAuxiliar AS idTipo
      FROM tbConteudoAuxiliar WHERE NomeLista = 'TipoAlertaCriado' ORDER BY Ordem;
END $$

-- `Ins_Dalredex_Operacao_CriarAlerta_InsereEvento 'idVeiculo', idUsuario, 'type', 'note'`: a manual
-- alert "Alerta Criado - <type>" at the vehicle's last position, handled by the user who created it
DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_CriarAlerta_InsereEvento $$
CREATE PROCEDURE Ins_Dalredex_Operacao_CriarAlerta_InsereEvento(p_idVeiculo BIGINT, p_idUsuario BIGINT, p_TipoAlerta VARCHAR(100), p_Observacao TEXT)
BEGIN
    INSERT INTO tbEvento (idVeiculo, idTipoAlerta, Descricao, Status, Observacao, Prioridade, FlagCentral,
                          Latitude, Longitude, Endereco, Cidade, UF, DataCriacao, idUsuarioTratamento)
    SELECT v.idVeiculo, NULL, LEFT(CONCAT('Alerta Criado - ', COALESCE(p_TipoAlerta, '')), 100), 'Aberto', COALESCE(p_Observacao, ''),
           COALESCE((SELECT c.ValorLista FROM tbConteudoAuxiliar c WHERE c.NomeLista = 'TipoAlertaCriado' AND c.ItemLista = p_TipoAlerta LIMIT 1), 'NORMAL'),
           0, up.Latitude, up.Longitude, up.Endereco, up.Cidade, up.UF, NOW(), p_idUsuario
      FROM tbVeiculo v LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
     WHERE v.idVeiculo = p_idVeiculo;
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    VALUES (p_idUsuario, CAST(LAST_INSERT_ID() AS CHAR), NOW(), 'tbEvento', 'CRIAÇÃO DO ALERTA');
END $$

-- ---------------------------------------------------------------------------------------------
-- frmMonitoramentoDedicadoEvento (table tbVeiculoMonitoramentoDedicado, 50_operacao.sql)
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaDados $$
CREATE PROCEDURE Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaDados(p_IdVeiculo BIGINT)
BEGIN
    SELECT idVeiculoMonitoramentoDedicado, FlagMonitorarIgnicao, FlagMonitorarCercaAlvo, RaioCerca, FlagMonitorarCercaUF,
           FlagVoltouComunicar, FlagParouComunicar, MinutosSemComunicar, ObservacaoMonitoramento,
           FlagBloquearVeiculo, HorarioBloquearVeiculo, FlagDesbloquearVeiculo, HorarioDesbloquearVeiculo
      FROM tbVeiculoMonitoramentoDedicado
     WHERE idVeiculo = p_IdVeiculo AND FakeDelete = 0
     ORDER BY idVeiculoMonitoramentoDedicado DESC LIMIT 1;
END $$

-- Inserts the vehicle's monitoring or updates the one in force
DROP PROCEDURE IF EXISTS Ins_Dalredex_Cadastro_MonitoramentoDedicado $$
CREATE PROCEDURE Ins_Dalredex_Cadastro_MonitoramentoDedicado(
    p_IdVeiculo BIGINT, p_IdUsuario BIGINT, p_FlagMonitorarIgnicao INT, p_FlagMonitorarCercaAlvo INT, p_RaioCerca INT,
    p_FlagMonitorarCercaUF INT, p_FlagVoltouComunicar INT, p_FlagParouComunicar INT, p_MinutosSemComunicar INT,
    p_FlagBloquearVeiculo INT, p_HorarioBloquearVeiculo DATETIME, p_FlagDesbloquearVeiculo INT,
    p_HorarioDesbloquearVeiculo DATETIME, p_ObservacaoMonitoramento VARCHAR(500))
BEGIN
    DECLARE v_id BIGINT DEFAULT NULL;
    SELECT MAX(idVeiculoMonitoramentoDedicado) INTO v_id FROM tbVeiculoMonitoramentoDedicado
     WHERE idVeiculo = p_IdVeiculo AND FakeDelete = 0;
    IF v_id IS NULL THEN
        INSERT INTO tbVeiculoMonitoramentoDedicado (idVeiculo, idUsuario) VALUES (p_IdVeiculo, p_IdUsuario);
        SET v_id = LAST_INSERT_ID();
    END IF;
    UPDATE tbVeiculoMonitoramentoDedicado
       SET idUsuario = p_IdUsuario, FlagMonitorarIgnicao = COALESCE(p_FlagMonitorarIgnicao, 0),
           FlagMonitorarCercaAlvo = COALESCE(p_FlagMonitorarCercaAlvo, 0), RaioCerca = COALESCE(p_RaioCerca, 100),
           FlagMonitorarCercaUF = COALESCE(p_FlagMonitorarCercaUF, 0), FlagVoltouComunicar = COALESCE(p_FlagVoltouComunicar, 0),
           FlagParouComunicar = COALESCE(p_FlagParouComunicar, 0), MinutosSemComunicar = COALESCE(p_MinutosSemComunicar, 5),
           FlagBloquearVeiculo = COALESCE(p_FlagBloquearVeiculo, 0), HorarioBloquearVeiculo = p_HorarioBloquearVeiculo,
           FlagDesbloquearVeiculo = COALESCE(p_FlagDesbloquearVeiculo, 0), HorarioDesbloquearVeiculo = p_HorarioDesbloquearVeiculo,
           ObservacaoMonitoramento = COALESCE(p_ObservacaoMonitoramento, '')
     WHERE idVeiculoMonitoramentoDedicado = v_id;
    UPDATE tbVeiculo SET FlagMonitoramentoDedicado = 1 WHERE idVeiculo = p_IdVeiculo;
END $$

-- ---------------------------------------------------------------------------------------------
-- frmEspelhaPR / frmEspelhaGrupoPR: mirror the vehicle to a rapid-response company or group
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EspelhaPR_RetornaEmpressPR $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EspelhaPR_RetornaEmpressPR()
BEGIN
    SELECT Fantasia, idEmpresaProntaResposta AS idGerenciadoraRisco
      FROM tbEmpresaProntaResposta WHERE FakeDelete = 0 ORDER BY Fantasia;
END $$

-- `Ins_Dalredex_Operacao_EspelhaPR_InsereVeiculo 'idEmpresa', 'idVeiculo', idUsuario, 'name'`
DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_EspelhaPR_InsereVeiculo $$
CREATE PROCEDURE Ins_Dalredex_Operacao_EspelhaPR_InsereVeiculo(p_idGerenciadoraRisco BIGINT, p_idVeiculo BIGINT, p_idUsuario BIGINT, p_NomeEmpresa VARCHAR(100))
BEGIN
    INSERT INTO tbVeiculoProntaResposta (idVeiculo, idEmpresaProntaResposta, Nome, idUsuario)
    VALUES (p_idVeiculo, p_idGerenciadoraRisco, COALESCE(p_NomeEmpresa, ''), p_idUsuario);
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    VALUES (p_idUsuario, CAST(p_idVeiculo AS CHAR), NOW(), 'tbVeiculo', CONCAT('ESPELHAMENTO PARA PRONTA RESPOSTA: ', COALESCE(p_NomeEmpresa, '')));
END $$

-- Without a group (the combo): all groups; with one: that group (its Descricao)
DROP PROCEDURE IF EXISTS Qry_Dalredex_Operacao_EspelhaGrupoPR_RetornaGrupos $$
CREATE PROCEDURE Qry_Dalredex_Operacao_EspelhaGrupoPR_RetornaGrupos(p_idGrupo BIGINT)
BEGIN
    SELECT Nome, idGrupoProntaResposta AS idGrupo, Descricao
      FROM tbGrupoProntaResposta
     WHERE FakeDelete = 0 AND (COALESCE(p_idGrupo, 0) = 0 OR idGrupoProntaResposta = p_idGrupo)
     ORDER BY Nome;
END $$

DROP PROCEDURE IF EXISTS Ins_Dalredex_Operacao_EspelhaGrupoPR_InsereVeiculo $$
CREATE PROCEDURE Ins_Dalredex_Operacao_EspelhaGrupoPR_InsereVeiculo(p_idGrupo BIGINT, p_idVeiculo BIGINT, p_idUsuario BIGINT, p_NomeGrupo VARCHAR(100))
BEGIN
    INSERT INTO tbVeiculoProntaResposta (idVeiculo, idGrupoProntaResposta, Nome, idUsuario)
    VALUES (p_idVeiculo, p_idGrupo, COALESCE(p_NomeGrupo, ''), p_idUsuario);
    INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao)
    VALUES (p_idUsuario, CAST(p_idVeiculo AS CHAR), NOW(), 'tbVeiculo', CONCAT('ESPELHAMENTO PARA GRUPO DE PRONTA RESPOSTA: ', COALESCE(p_NomeGrupo, '')));
END $$

-- ---------------------------------------------------------------------------------------------
-- Side-bar queries: audit of the alert, service orders, immobiliser history
-- ---------------------------------------------------------------------------------------------

-- What was done on the alert (tbLogAcaoUsuario rows of tbEvento) and on its vehicle
DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaAuditoriaAlerta $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaAuditoriaAlerta(p_idVeiculo BIGINT, p_idAlerta BIGINT)
BEGIN
    SELECT l.Data, COALESCE(u.Nome, '') AS `Usuário`, l.Acao AS `Ação`, l.Prioridade
      FROM tbLogAcaoUsuario l
      LEFT JOIN tbUsuario u ON u.idUsuario = l.idUsuario
     WHERE (l.Tabela = 'tbEvento' AND l.idRegistro = CAST(p_idAlerta AS CHAR))
        OR (l.Tabela = 'tbVeiculo' AND l.idRegistro = CAST(p_idVeiculo AS CHAR)
            AND l.Data >= (SELECT ev.DataCriacao FROM tbEvento ev WHERE ev.idEvento = p_idAlerta))
     ORDER BY l.Data DESC, l.idLogAcaoUsuario DESC;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_Consulta_RetornaOrdemServicosVeiculo $$
CREATE PROCEDURE Qry_Dalredex_Consulta_RetornaOrdemServicosVeiculo(p_idVeiculo BIGINT)
BEGIN
    SELECT os.idOrdemServico AS `O.S.`, os.Tipo, os.Status, os.Descricao AS `Descrição`, os.Tecnico AS `Técnico`,
           os.DataAbertura AS `Data Abertura`, os.DataAgendamento AS `Data Agendada`, os.DataConclusao AS `Data Conclusão`
      FROM tbOrdemServico os
     WHERE os.idVeiculo = p_idVeiculo
     ORDER BY os.idOrdemServico DESC;
END $$

DROP PROCEDURE IF EXISTS Qry_Dalredex_HistoricoBloqueioImobilizador $$
CREATE PROCEDURE Qry_Dalredex_HistoricoBloqueioImobilizador(p_idVeiculo BIGINT, p_DataInicio DATETIME, p_DataFim DATETIME)
BEGIN
    SELECT c.Nome AS Cliente, v.Placa, v.Frota, h.Data, h.Evento, h.Origem,
           COALESCE(h.Endereco, '') AS `Endereço`, h.Latitude, h.Longitude
      FROM tbHistoricoImobilizador h
      JOIN tbVeiculo v ON v.idVeiculo = h.idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE h.idVeiculo = p_idVeiculo
       AND h.Data BETWEEN COALESCE(p_DataInicio, '1900-01-01') AND COALESCE(p_DataFim, NOW())
     ORDER BY h.Data DESC;
END $$

DELIMITER ;
