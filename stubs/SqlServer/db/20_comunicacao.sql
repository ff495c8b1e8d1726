-- Stand-in for the Command_Manager service's command tables (database Comunicacao).
-- tbOutboxStatus: one row per command the Command_Manager stand-in accepted for an equipment
--   (stubs/CommandManager). The program reads idOutboxStatus, NumSerie, idComando and Status
--   (frmEmbarcarMacros.vb); Status 3, 8 and 9 mean delivered/acknowledged there. The stand-in
--   writes Status 0 (pending): no unit ever answers it. The other columns feed the pending and
--   history lists: equipment, vehicle, user, command name and category, parameters, priority, dates.
-- tbInboxStatus: what units send back (the program reads MAX(idInboxStatus) per NumSerie); empty.
-- tbComando: the idComando numbers the stand-in uses, with their names and categories
--   (CategoriaComando as the pending lists filter it: Comando, Mensagem, SolicitacaoPosicao).

CREATE DATABASE IF NOT EXISTS Comunicacao;

CREATE TABLE IF NOT EXISTS Comunicacao.tbComando (
  idComando INT NOT NULL PRIMARY KEY,
  NomeComando VARCHAR(100) NOT NULL,
  Descricao VARCHAR(200) NOT NULL,
  CategoriaComando VARCHAR(30) NOT NULL
);

INSERT INTO Comunicacao.tbComando (idComando, NomeComando, Descricao, CategoriaComando) VALUES
  (1, 'SolicitaPosicao', 'Solicitação de Posição', 'SolicitacaoPosicao'),
  (2, 'EnviaComandoQuanta', 'Comando de Saídas', 'Comando'),
  (3, 'GeraContraSenha', 'Solicitação de Contra-Senha', 'Comando'),
  (110, 'EnviaDadosFormularios', 'Envio de Mensagem', 'Mensagem'),
  (111, 'ApagaFormularios', 'Exclusão de Formulários', 'Mensagem'),
  (113, 'EnviaFormulariosGrupo', 'Envio de Formulários do Grupo', 'Mensagem'),
  (133, 'AlteraGrupoFormularios', 'Troca de Grupo de Formulários', 'Mensagem'),
  (140, 'EnviaConfiguracaoTemperaturaCalamp', 'Configuração de Temperatura', 'Comando'),
  (150, 'LimpaConfiguracaoIButtonSuntech', 'Limpeza da Lista de iButtons', 'Comando'),
  (151, 'EnviaConfiguracaoIButtonSuntech', 'Lista de iButtons', 'Comando'),
  (152, 'LimpaConfiguracaoCartaoTecladoSINNAIRFID', 'Limpeza da Lista de Cartões RFID', 'Comando'),
  (153, 'EnviaConfiguracaoCartaoTecladoSINNAIRFID', 'Lista de Cartões RFID', 'Comando'),
  (160, 'EnviaConfiguracaoEntrada', 'Ativação/Desativação de Entradas', 'Comando'),
  (170, 'EnviaConfiguracaoTelemetriaGPS', 'Configuração de Telemetria GPS', 'Comando')
ON DUPLICATE KEY UPDATE NomeComando = VALUES(NomeComando), Descricao = VALUES(Descricao), CategoriaComando = VALUES(CategoriaComando);

CREATE TABLE IF NOT EXISTS Comunicacao.tbOutboxStatus (
  idOutboxStatus BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  NumSerie VARCHAR(50) NOT NULL,
  idComando INT NOT NULL,
  Status INT NOT NULL DEFAULT 0,
  idEquipamento BIGINT NOT NULL,
  idVeiculo BIGINT NULL,
  idUsuario BIGINT NULL,
  Usuario VARCHAR(100) NULL,
  NomeComando VARCHAR(100) NOT NULL,
  CategoriaComando VARCHAR(30) NOT NULL,
  Parametros TEXT NULL,
  idPrioridade VARCHAR(10) NULL,
  DataCadastro DATETIME NOT NULL,
  DataStatus DATETIME NULL,
  KEY ix_tbOutboxStatus_NumSerie (NumSerie, idOutboxStatus),
  KEY ix_tbOutboxStatus_Veiculo (idVeiculo, Status)
);

CREATE TABLE IF NOT EXISTS Comunicacao.tbInboxStatus (
  idInboxStatus BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  NumSerie VARCHAR(50) NOT NULL,
  idComando INT NULL,
  Status INT NULL,
  Mensagem TEXT NULL,
  DataCadastro DATETIME NOT NULL,
  KEY ix_tbInboxStatus_NumSerie (NumSerie, idInboxStatus)
);
