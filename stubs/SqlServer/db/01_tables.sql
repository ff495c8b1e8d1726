-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the base tables of the main catalog (Dalredex). Column names follow the names the program and its
-- procedures use. Loaded as root by stubs/SqlServer/mariadb.sh after 00_setup.sql.

USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Organisation, clients, users, groups
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbOrganizacao (
    idOrganizacao       BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Nome                VARCHAR(100) NOT NULL,
    RazaoSocial         VARCHAR(150) NOT NULL DEFAULT '',
    CNPJ                VARCHAR(20)  NOT NULL DEFAULT '',
    QtdeLicenca         INT          NOT NULL DEFAULT 0,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE tbCliente (
    idCliente           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    RazaoSocial         VARCHAR(150) NOT NULL DEFAULT '',
    NomeFantasia        VARCHAR(100) NOT NULL DEFAULT '',
    CNPJ                VARCHAR(20)  NOT NULL DEFAULT '',
    InscricaoEstadual   VARCHAR(20)  NOT NULL DEFAULT '',
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    Telefone            VARCHAR(30)  NOT NULL DEFAULT '',
    Segmento            VARCHAR(50)  NULL,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbCliente_Org (idOrganizacao)
);

-- Users. The Command_Manager stand-in builds the login answer (Usuario/tbUsuario) from this row:
-- idOrganizacao, idCliente, idGrupo, idUsuario, Nome, DataValidade, FlagAdministrador,
-- FlagAcessoExterno, EnderecoAcesso ('*' or addresses separated by '|'), FlagUsuarioInterno.
-- Login name is Usuario, password Senha (plain text).
CREATE TABLE tbUsuario (
    idUsuario           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao       BIGINT       NOT NULL,
    idCliente           BIGINT       NULL,
    idGrupo             BIGINT       NULL,
    Usuario             VARCHAR(50)  NOT NULL,
    Senha               VARCHAR(100) NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    Email               VARCHAR(200) NOT NULL DEFAULT '',
    CPF                 VARCHAR(20)  NOT NULL DEFAULT '',
    RG                  VARCHAR(20)  NOT NULL DEFAULT '',
    DataValidade        DATETIME     NOT NULL,
    FlagAdministrador   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagUsuarioInterno  TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAcessoExterno   TINYINT(1)   NOT NULL DEFAULT 1,
    EnderecoAcesso      VARCHAR(500) NOT NULL DEFAULT '*',
    FlagNotificacaoUso  TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataAlteracao       DATETIME     NULL,
    idUsuarioAlteracao  BIGINT       NULL,
    UNIQUE KEY ux_tbUsuario_Usuario (Usuario),
    KEY ix_tbUsuario_Org (idOrganizacao),
    KEY ix_tbUsuario_Cliente (idCliente)
);

-- Groups of vehicles and users (frmGrupo); a user with idGrupo set sees that group's vehicles.
CREATE TABLE tbGrupo (
    idGrupo             BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NULL,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(200) NOT NULL DEFAULT '',
    idUsuarioCriacao    BIGINT       NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE tbGrupoVeiculo (
    idGrupoVeiculo      BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idGrupo             BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbGrupoVeiculo (idGrupo, idVeiculo)
);

CREATE TABLE tbGrupoUsuario (
    idGrupoUsuario      BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idGrupo             BIGINT       NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbGrupoUsuario (idGrupo, idUsuario)
);

-- ---------------------------------------------------------------------------------------------
-- Equipment (trackers) and vehicles
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbEquipamento (
    idEquipamento           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idOrganizacao           BIGINT       NOT NULL,
    NumSerie                VARCHAR(30)  NOT NULL,
    Modelo                  VARCHAR(50)  NOT NULL,
    Fabricante              VARCHAR(50)  NOT NULL DEFAULT '',
    Produto                 VARCHAR(50)  NOT NULL DEFAULT '',
    Configuracao            VARCHAR(50)  NOT NULL DEFAULT '',
    VersaoFirmware          VARCHAR(30)  NOT NULL DEFAULT '',
    VersaoModuloR           VARCHAR(30)  NOT NULL DEFAULT '',
    VersaoImobilizador      VARCHAR(30)  NULL,
    SenhaEmbarcada          VARCHAR(30)  NOT NULL DEFAULT '',
    Operadora               VARCHAR(30)  NOT NULL DEFAULT '',
    Telefone                VARCHAR(30)  NOT NULL DEFAULT '',
    SimCard                 VARCHAR(30)  NULL,
    HabilitaTeclado         TINYINT(1)   NOT NULL DEFAULT 0,
    HabilitaSolicitaPosicao TINYINT(1)   NOT NULL DEFAULT 1,
    HabilitaContraSenha     TINYINT(1)   NOT NULL DEFAULT 0,
    HabilitaRPM             TINYINT(1)   NOT NULL DEFAULT 0,
    HabilitaTemperatura     TINYINT(1)   NOT NULL DEFAULT 0,
    AntenaSatelite          TINYINT(1)   NOT NULL DEFAULT 0,
    Hibrido                 TINYINT(1)   NOT NULL DEFAULT 0,
    Imobilizador            TINYINT(1)   NOT NULL DEFAULT 0,
    FlagPortatil            TINYINT(1)   NOT NULL DEFAULT 0,
    idGrupoFormularioAtual  BIGINT       NULL,
    FlagAtivo               TINYINT(1)   NOT NULL DEFAULT 1,
    DataCriacao             DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UNIQUE KEY ux_tbEquipamento_NumSerie (NumSerie)
);

-- Vehicle status list (Status column of the grids)
CREATE TABLE tbStatusVeiculo (
    idStatusVeiculo     INT          NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Status              VARCHAR(50)  NOT NULL,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1
);

-- PendenciaFinanceira: 1 = financial pending (unpaid), the default; 0 = paid up.
-- TipoVeiculo: the names Main.RetornaIconeMapa knows (Caminhão, Carreta, Utilitário, Portátil, ...).
CREATE TABLE tbVeiculo (
    idVeiculo           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NOT NULL,
    idEquipamento       BIGINT       NULL,
    idStatusVeiculo     INT          NOT NULL DEFAULT 1,
    Frota               VARCHAR(100) NOT NULL DEFAULT '',
    Placa               VARCHAR(25)  NOT NULL,
    Marca               VARCHAR(50)  NOT NULL DEFAULT '',
    Modelo              VARCHAR(50)  NOT NULL DEFAULT '',
    Cor                 VARCHAR(30)  NOT NULL DEFAULT '',
    Chassi              VARCHAR(30)  NOT NULL DEFAULT '',
    Renavam             BIGINT       NOT NULL DEFAULT 0,
    AnoFabricacao       SMALLINT     NOT NULL DEFAULT 0,
    AnoModelo           SMALLINT     NOT NULL DEFAULT 0,
    TipoVeiculo         VARCHAR(50)  NOT NULL DEFAULT 'Caminhão',
    Segmento            VARCHAR(50)  NULL,
    Proprietario        VARCHAR(100) NOT NULL DEFAULT '',
    Observacao          VARCHAR(150) NULL,
    PendenciaFinanceira TINYINT(1)   NOT NULL DEFAULT 1,
    FlagMonitoramentoDedicado TINYINT(1) NOT NULL DEFAULT 0,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbVeiculo_Cliente (idCliente),
    KEY ix_tbVeiculo_Equipamento (idEquipamento)
);

-- ---------------------------------------------------------------------------------------------
-- Positions: the last one per vehicle and the history
-- Bloqueio is the grid's column B: 0 unlocked, 1 locked, 2 trailer uncoupled, 3 trailer coupled.
-- For portable trackers (tbEquipamento.FlagPortatil = 1) NivelBateria/Carregando give column I.
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbUltimaPosicao (
    idUltimaPosicao     BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idEquipamento       BIGINT       NULL,
    Data                DATETIME     NOT NULL,
    DataGPS             DATETIME     NOT NULL,
    Latitude            DOUBLE       NOT NULL DEFAULT 0,
    Longitude           DOUBLE       NOT NULL DEFAULT 0,
    Velocidade          INT          NOT NULL DEFAULT 0,
    Ignicao             TINYINT      NOT NULL DEFAULT 0,
    Bloqueio            TINYINT      NOT NULL DEFAULT 0,
    Satelites           TINYINT      NOT NULL DEFAULT 0,
    Sinal               VARCHAR(20)  NULL,
    Endereco            VARCHAR(120) NULL,
    Cidade              VARCHAR(50)  NULL,
    UF                  VARCHAR(2)   NULL,
    TipoTransmissao     VARCHAR(20)  NOT NULL DEFAULT 'GPRS',
    NivelBateria        TINYINT      NULL,
    Carregando          TINYINT(1)   NOT NULL DEFAULT 0,
    Odometro            DOUBLE       NULL,
    RPM                 INT          NULL,
    Temperatura         DECIMAL(6,2) NULL,
    MCC                 INT          NULL,
    MNC                 INT          NULL,
    LAC                 INT          NULL,
    CellId              INT          NULL,
    UNIQUE KEY ux_tbUltimaPosicao_Veiculo (idVeiculo)
);

CREATE TABLE tbPosicao (
    idPosicao           BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idEquipamento       BIGINT       NULL,
    Data                DATETIME     NOT NULL,
    DataGPS             DATETIME     NOT NULL,
    Latitude            DOUBLE       NOT NULL DEFAULT 0,
    Longitude           DOUBLE       NOT NULL DEFAULT 0,
    Velocidade          INT          NOT NULL DEFAULT 0,
    Ignicao             TINYINT      NOT NULL DEFAULT 0,
    Bloqueio            TINYINT      NOT NULL DEFAULT 0,
    Satelites           TINYINT      NOT NULL DEFAULT 0,
    Sinal               VARCHAR(20)  NULL,
    Endereco            VARCHAR(120) NULL,
    Cidade              VARCHAR(50)  NULL,
    UF                  VARCHAR(2)   NULL,
    TipoTransmissao     VARCHAR(20)  NOT NULL DEFAULT 'GPRS',
    NivelBateria        TINYINT      NULL,
    Carregando          TINYINT(1)   NOT NULL DEFAULT 0,
    KEY ix_tbPosicao_Veiculo_Data (idVeiculo, Data)
);

-- Observations written on a vehicle (the grid shows the newest in tbVeiculo.Observacao)
CREATE TABLE tbObservacaoVeiculo (
    idObservacaoVeiculo BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idUsuario           BIGINT       NOT NULL,
    Observacao          VARCHAR(150) NOT NULL,
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbObservacaoVeiculo (idVeiculo)
);

-- ---------------------------------------------------------------------------------------------
-- Drivers
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbMotorista (
    idMotorista         BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    CPF                 VARCHAR(20)  NOT NULL DEFAULT '',
    RG                  VARCHAR(20)  NOT NULL DEFAULT '',
    CNH                 VARCHAR(20)  NOT NULL DEFAULT '',
    CategoriaCNH        VARCHAR(5)   NOT NULL DEFAULT '',
    TipoMotorista       VARCHAR(30)  NOT NULL DEFAULT '',
    Ibutton             VARCHAR(30)  NOT NULL DEFAULT '',
    RM                  VARCHAR(30)  NOT NULL DEFAULT '',
    Telefone            VARCHAR(30)  NOT NULL DEFAULT '',
    CEP                 VARCHAR(10)  NOT NULL DEFAULT '',
    Endereco            VARCHAR(120) NOT NULL DEFAULT '',
    Bairro              VARCHAR(50)  NOT NULL DEFAULT '',
    Cidade              VARCHAR(50)  NOT NULL DEFAULT '',
    UF                  VARCHAR(2)   NULL,
    Senha               VARCHAR(30)  NOT NULL DEFAULT '',
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE tbMotoristaVeiculo (
    idMotoristaVeiculo  BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idMotorista         BIGINT       NOT NULL,
    idVeiculo           BIGINT       NOT NULL,
    DataInicio          DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataFim             DATETIME     NULL,
    idUsuario           BIGINT       NULL,
    KEY ix_tbMotoristaVeiculo (idVeiculo, idMotorista)
);

-- ---------------------------------------------------------------------------------------------
-- Risk managers / associations and vehicle mirroring (grid columns IconeGR, NomeGR)
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbGerenciadoraRisco (
    idGerenciadoraRisco BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    RazaoSocial         VARCHAR(150) NOT NULL,
    NomeFantasia        VARCHAR(100) NOT NULL,
    CNPJ                VARCHAR(20)  NOT NULL DEFAULT '',
    InscricaoEstadual   VARCHAR(20)  NOT NULL DEFAULT '',
    FlagAssociacao      TINYINT(1)   NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- Status: 'Solicitado', 'Em Análise', 'Aceito', 'Recusado', 'Encerrado'
CREATE TABLE tbVeiculoGerenciadoraRiscoSeguradora (
    idVeiculoGerenciadoraRiscoSeguradora BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idGerenciadoraRisco BIGINT       NOT NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Solicitado',
    FlagEnviaComando    TINYINT(1)   NOT NULL DEFAULT 0,
    Seguradora          VARCHAR(100) NULL,
    DataSolicitacao     DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataInicio          DATETIME     NULL,
    DataFim             DATETIME     NULL,
    idUsuarioSolicitacao BIGINT      NULL,
    KEY ix_tbVGRS_Veiculo (idVeiculo)
);

-- ---------------------------------------------------------------------------------------------
-- Points of interest
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbCategoriaPontoInteresse (
    idCategoriaPontoInteresse BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Categoria           VARCHAR(100) NOT NULL
);

CREATE TABLE tbPontoInteresse (
    idPontoInteresse    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NULL,
    idCategoriaPontoInteresse BIGINT NOT NULL,
    Descricao           VARCHAR(100) NOT NULL,
    Endereco            VARCHAR(200) NOT NULL DEFAULT '',
    Latitude            DOUBLE       NOT NULL,
    Longitude           DOUBLE       NOT NULL,
    Raio                INT          NOT NULL DEFAULT 100,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- ---------------------------------------------------------------------------------------------
-- Alerts (events) and keypad messages: the counters of the main window
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbTipoAlerta (
    idTipoAlerta        BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Descricao           VARCHAR(100) NOT NULL,
    Prioridade          VARCHAR(20)  NOT NULL DEFAULT 'NORMAL',
    FlagSinistro        TINYINT(1)   NOT NULL DEFAULT 0,
    FlagCentral         TINYINT(1)   NOT NULL DEFAULT 0
);

-- Status: 'Aberto', 'Em Andamento', 'Concluído'. Observacao is never NULL (the program appends to it).
-- FlagCentral = 1: the alert is handled by the monitoring central (internal users).
CREATE TABLE tbEvento (
    idEvento            BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idTipoAlerta        BIGINT       NULL,
    Descricao           VARCHAR(100) NOT NULL,
    Status              VARCHAR(30)  NOT NULL DEFAULT 'Aberto',
    Observacao          TEXT         NOT NULL DEFAULT '',
    Prioridade          VARCHAR(20)  NOT NULL DEFAULT 'NORMAL',
    FlagCentral         TINYINT(1)   NOT NULL DEFAULT 0,
    Latitude            DOUBLE       NULL,
    Longitude           DOUBLE       NULL,
    Endereco            VARCHAR(120) NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DataAlteracao       DATETIME     NULL,
    DataConclusao       DATETIME     NULL,
    idUsuarioTratamento BIGINT       NULL,
    idUsuarioConclusao  BIGINT       NULL,
    KEY ix_tbEvento_Veiculo (idVeiculo, Status)
);

-- Keypad messages received from vehicles (FlagLida = 0: unread)
CREATE TABLE tbMensagemTeclado (
    idMensagemTeclado   BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idVeiculo           BIGINT       NOT NULL,
    idEquipamento       BIGINT       NULL,
    idFormulario        BIGINT       NULL,
    Mensagem            VARCHAR(200) NOT NULL,
    Conteudo            VARCHAR(1000) NOT NULL DEFAULT '',
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    FlagLida            TINYINT(1)   NOT NULL DEFAULT 0,
    DataLeitura         DATETIME     NULL,
    idUsuarioLeitura    BIGINT       NULL,
    KEY ix_tbMensagemTeclado_Veiculo (idVeiculo, FlagLida)
);

-- Keypad forms (macros) and the groups they belong to (tbGrupoFormulario: group -> form link)
CREATE TABLE tbFormulario (
    idFormulario        BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idCliente           BIGINT       NULL,
    Indice              INT          NOT NULL,
    Nome                VARCHAR(100) NOT NULL,
    Descricao           VARCHAR(200) NOT NULL DEFAULT '',
    Tipo                VARCHAR(30)  NOT NULL DEFAULT 'Mensagem',
    Sentido             VARCHAR(30)  NOT NULL DEFAULT 'Veículo > Central',
    GrupoOrigem         INT          NULL,
    GrupoDestino        INT          NULL,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0
);

CREATE TABLE tbGrupoFormulario (
    idGrupoFormulario   BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idGrupo             BIGINT       NOT NULL,
    idFormulario        BIGINT       NOT NULL,
    Ordem               INT          NOT NULL DEFAULT 0,
    FakeDelete          TINYINT(1)   NOT NULL DEFAULT 0,
    idUsuario           BIGINT       NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbGrupoFormulario (idGrupo)
);

-- Sensor categories; AcaoLigar/AcaoDesligar are the names of an output's on/off actions.
-- Fixed ids (the program dispatches on them; 0 is the door), so no AUTO_INCREMENT.
CREATE TABLE tbCategoriaSensor (
    idCategoriaSensor   BIGINT       NOT NULL PRIMARY KEY,
    Nome                VARCHAR(100) NOT NULL,
    Tipo                VARCHAR(20)  NOT NULL DEFAULT 'Entrada',
    AcaoLigar           VARCHAR(50)  NOT NULL DEFAULT 'Ligar',
    AcaoDesligar        VARCHAR(50)  NOT NULL DEFAULT 'Desligar'
);

-- ---------------------------------------------------------------------------------------------
-- Lists, menu, preferences, sessions, logs, version
-- ---------------------------------------------------------------------------------------------
CREATE TABLE tbConteudoAuxiliar (
    idConteudoAuxiliar  BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    NomeLista           VARCHAR(50)  NOT NULL,
    ItemLista           VARCHAR(100) NOT NULL,
    ValorLista          VARCHAR(100) NULL,
    Ordem               INT          NOT NULL DEFAULT 0,
    KEY ix_tbConteudoAuxiliar (NomeLista)
);

CREATE TABLE tbModuloSistema (
    idModuloSistema     BIGINT       NOT NULL PRIMARY KEY,
    Nome                VARCHAR(100) NOT NULL
);

-- Menu rows. idPai links a child to its parent (NULL: top-level area). FlagSubMenu = 1: an item of the
-- vehicle pop-up menu (grid/map), FlagSubMenu = 0: the main menu. KeyName is the name the program
-- dispatches on. Ordem orders the rows (a parent always comes before its children).
CREATE TABLE tbMenuSistema (
    idMenuSistema       INT          NOT NULL PRIMARY KEY,
    idPai               INT          NULL,
    idModuloSistema     BIGINT       NOT NULL DEFAULT 20150325164100,
    KeyName             VARCHAR(100) NOT NULL,
    NomeExibicao        VARCHAR(100) NOT NULL,
    Ordem               INT          NOT NULL DEFAULT 0,
    FlagSubMenu         TINYINT(1)   NOT NULL DEFAULT 0,
    ExibirMarcador      TINYINT(1)   NOT NULL DEFAULT 0,
    FlagSeparador       TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAdministrador   TINYINT(1)   NOT NULL DEFAULT 0,
    FlagUsuarioInterno  TINYINT(1)   NOT NULL DEFAULT 0,
    FlagAtivo           TINYINT(1)   NOT NULL DEFAULT 1,
    UNIQUE KEY ux_tbMenuSistema_KeyName (KeyName)
);

-- Permissions of common users: the menu items each may use (administrators and internal users get all)
CREATE TABLE tbUsuarioMenuSistema (
    idUsuario           BIGINT       NOT NULL,
    idMenuSistema       INT          NOT NULL,
    PRIMARY KEY (idUsuario, idMenuSistema)
);

-- User preferences; Layout is the main grid layout (XML text, read back as UTF-16)
CREATE TABLE tbPreferenciaUsuario (
    idPreferenciaUsuario       BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario                  BIGINT       NOT NULL,
    idModuloSistema            BIGINT       NOT NULL,
    NomeTela                   VARCHAR(100) NOT NULL DEFAULT '',
    Layout                     LONGTEXT     NULL,
    FlagAtualizacaoAutomatica  TINYINT(1)   NOT NULL DEFAULT 1,
    FlagLembreteAlerta         TINYINT(1)   NOT NULL DEFAULT 1,
    FlagLembreteMensagem       TINYINT(1)   NOT NULL DEFAULT 1,
    FlagTocarSons              TINYINT(1)   NOT NULL DEFAULT 0,
    RaioPOI                    INT          NOT NULL DEFAULT 5000,
    CategoriaPOI               VARCHAR(100) NOT NULL DEFAULT 'TODOS',
    TempoAtualizacaoAutomatica INT          NOT NULL DEFAULT 60000,
    FlagAtualizaAlerta         TINYINT(1)   NOT NULL DEFAULT 1,
    FlagAtualizaMensagem       TINYINT(1)   NOT NULL DEFAULT 1,
    DataAlteracao              DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UNIQUE KEY ux_tbPreferenciaUsuario (idUsuario, idModuloSistema, NomeTela)
);

-- Logged-in users (single-session "seat" check): one row per user and module.
-- Status 1 = in use, 0 = session ended. ChaveAutenticacao = key of the session holding the seat,
-- '99999' = the administrator asked the session to end.
CREATE TABLE tbUsuarioLogado (
    idUsuarioLogado     BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario           BIGINT       NOT NULL,
    idModuloSistema     BIGINT       NOT NULL,
    DataLogin           DATETIME     NULL,
    DataOperacao        DATETIME     NULL,
    Status              INT          NOT NULL DEFAULT 0,
    FlagBloqueio        TINYINT(1)   NOT NULL DEFAULT 0,
    Versao              VARCHAR(20)  NULL,
    ChaveAutenticacao   VARCHAR(50)  NULL,
    UNIQUE KEY ux_tbUsuarioLogado (idUsuario, idModuloSistema)
);

-- Access log (ControleAcesso: login, logoff, every screen opened)
CREATE TABLE tbControleAcesso (
    idControleAcesso    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario           BIGINT       NULL,
    Sistema             VARCHAR(50)  NOT NULL DEFAULT '',
    Operacao            VARCHAR(200) NOT NULL DEFAULT '',
    IP                  VARCHAR(50)  NOT NULL DEFAULT '',
    idModuloSistema     BIGINT       NULL,
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbControleAcesso (idUsuario, Data)
);

-- Action log (GravaAcao -> InsLogAcaoUsuario)
CREATE TABLE tbLogAcaoUsuario (
    idLogAcaoUsuario    BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idUsuario           BIGINT       NULL,
    idRegistro          VARCHAR(50)  NULL,
    Data                DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    Tabela              VARCHAR(100) NOT NULL DEFAULT '',
    Acao                VARCHAR(500) NOT NULL DEFAULT '',
    Prioridade          VARCHAR(20)  NOT NULL DEFAULT 'NORMAL',
    FlagVisualizado     TINYINT(1)   NOT NULL DEFAULT 0
);

-- Version of each module (forced-update check)
CREATE TABLE tbVersao (
    idVersao            BIGINT       NOT NULL AUTO_INCREMENT PRIMARY KEY,
    idModuloSistema     BIGINT       NOT NULL,
    Versao              VARCHAR(20)  NOT NULL,
    PathUpd             VARCHAR(500) NOT NULL DEFAULT '',
    DataLimiteUpdate    DATETIME     NOT NULL,
    DataCriacao         DATETIME     NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY ix_tbVersao (idModuloSistema)
);
