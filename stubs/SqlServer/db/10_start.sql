-- Stand-in for the SQL Server stored procedures of Dalredex (part of the SQL Server stand-in,
-- stubs/SqlServer): the procedures of the start path and of the main window. Each parameter is
-- named p_<name>, in the order the program passes them; the stand-in maps @name -> p_name and
-- passes NULL for a missing trailing one. Loaded as root by stubs/SqlServer/mariadb.sh.

USE Dalredex;

DELIMITER $$

-- ---------------------------------------------------------------------------------------------
-- Helpers used by the procedures
-- ---------------------------------------------------------------------------------------------

-- 1 when the user may see the vehicle: same organisation; internal users see every vehicle of it;
-- a user with a group sees that group's vehicles; a user with a client sees that client's vehicles;
-- a user with neither sees the whole organisation.
CREATE FUNCTION fn_Dalredex_VeiculoVisivel(p_idUsuario BIGINT, p_idVeiculo BIGINT) RETURNS TINYINT
READS SQL DATA
BEGIN
    DECLARE v_Visivel TINYINT DEFAULT 0;
    SELECT CASE
               WHEN u.FlagUsuarioInterno = 1 THEN 1
               WHEN u.idGrupo IS NOT NULL THEN
                    EXISTS (SELECT 1 FROM tbGrupoVeiculo gv
                            WHERE gv.idGrupo = u.idGrupo AND gv.idVeiculo = v.idVeiculo AND gv.FakeDelete = 0)
               WHEN u.idCliente IS NOT NULL THEN v.idCliente = u.idCliente
               ELSE 1
           END
      INTO v_Visivel
      FROM tbUsuario u
      JOIN tbVeiculo v ON v.idVeiculo = p_idVeiculo
      JOIN tbCliente c ON c.idCliente = v.idCliente
     WHERE u.idUsuario = p_idUsuario
       AND c.idOrganizacao = u.idOrganizacao
       AND v.FakeDelete = 0;
    RETURN COALESCE(v_Visivel, 0);
END$$

-- Distance in metres between two coordinates (haversine)
CREATE FUNCTION fn_Dalredex_DistanciaMetros(p_Lat1 DOUBLE, p_Lon1 DOUBLE, p_Lat2 DOUBLE, p_Lon2 DOUBLE) RETURNS DOUBLE
DETERMINISTIC
BEGIN
    RETURN 6371000 * 2 * ASIN(SQRT(
        POW(SIN(RADIANS(p_Lat2 - p_Lat1) / 2), 2) +
        COS(RADIANS(p_Lat1)) * COS(RADIANS(p_Lat2)) * POW(SIN(RADIANS(p_Lon2 - p_Lon1) / 2), 2)));
END$$

-- ---------------------------------------------------------------------------------------------
-- Access and action logs
-- ---------------------------------------------------------------------------------------------

-- Main.ControleAcesso: (idUsuario, "DALREDEX", Operacao, IP, idModuloSistema)
CREATE PROCEDURE Ins_Dalredex_Geral_ControleAcesso(
    p_idUsuario BIGINT, p_Sistema VARCHAR(50), p_Operacao VARCHAR(500), p_IP VARCHAR(50), p_idModuloSistema BIGINT)
BEGIN
    INSERT INTO tbControleAcesso (idUsuario, Sistema, Operacao, IP, idModuloSistema, Data)
    VALUES (p_idUsuario, COALESCE(p_Sistema, ''), LEFT(COALESCE(p_Operacao, ''), 200), COALESCE(p_IP, ''), p_idModuloSistema, NOW());
END$$

-- Main.GravaAcao: (idLogAcaoUsuario, idUsuario, idRegistro, Data, Tabela, Acao, Prioridade, 0)
-- idLogAcaoUsuario 0 writes a new row; another value rewrites that row.
CREATE PROCEDURE InsLogAcaoUsuario(
    p_idLogAcaoUsuario BIGINT, p_idUsuario BIGINT, p_idRegistro VARCHAR(50), p_Data DATETIME,
    p_Tabela VARCHAR(100), p_Acao VARCHAR(500), p_Prioridade VARCHAR(20), p_FlagVisualizado INT)
BEGIN
    IF COALESCE(p_idLogAcaoUsuario, 0) > 0 AND EXISTS (SELECT 1 FROM tbLogAcaoUsuario WHERE idLogAcaoUsuario = p_idLogAcaoUsuario) THEN
        UPDATE tbLogAcaoUsuario
           SET idUsuario = p_idUsuario, idRegistro = p_idRegistro, Data = COALESCE(p_Data, NOW()),
               Tabela = COALESCE(p_Tabela, ''), Acao = COALESCE(p_Acao, ''), Prioridade = COALESCE(p_Prioridade, 'NORMAL'),
               FlagVisualizado = COALESCE(p_FlagVisualizado, 0) <> 0
         WHERE idLogAcaoUsuario = p_idLogAcaoUsuario;
    ELSE
        INSERT INTO tbLogAcaoUsuario (idUsuario, idRegistro, Data, Tabela, Acao, Prioridade, FlagVisualizado)
        VALUES (p_idUsuario, p_idRegistro, COALESCE(p_Data, NOW()), COALESCE(p_Tabela, ''), COALESCE(p_Acao, ''),
                COALESCE(p_Prioridade, 'NORMAL'), COALESCE(p_FlagVisualizado, 0) <> 0);
    END IF;
END$$

-- ---------------------------------------------------------------------------------------------
-- Version (forced-update check)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE Qry_Dalredex_Main_RetornaNumeroVersao(p_idModuloSistema BIGINT)
BEGIN
    SELECT Versao, PathUpd, DataLimiteUpdate
      FROM tbVersao
     WHERE idModuloSistema = p_idModuloSistema
     ORDER BY idVersao DESC
     LIMIT 1;
END$$

-- ---------------------------------------------------------------------------------------------
-- Logged-in users (single-session check)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE Qry_Dalredex_Home_RetornaDadosUsuarioLogado(p_idUsuario BIGINT, p_idModuloSistema BIGINT)
BEGIN
    SELECT idUsuarioLogado, idUsuario, idModuloSistema, DataLogin, DataOperacao, Status,
           COALESCE(ChaveAutenticacao, '0') AS ChaveAutenticacao, Versao
      FROM tbUsuarioLogado
     WHERE idUsuario = p_idUsuario AND idModuloSistema = p_idModuloSistema;
END$$

-- Main.UsuarioLogado: (0, idUsuario, DataLogin, DataOperacao, Status, 0, idModuloSistema, Versao, ChaveAutenticacao)
CREATE PROCEDURE InsUsuarioLogado(
    p_idUsuarioLogado BIGINT, p_idUsuario BIGINT, p_DataLogin DATETIME, p_DataOperacao DATETIME, p_Status INT,
    p_FlagBloqueio INT, p_idModuloSistema BIGINT, p_Versao VARCHAR(20), p_ChaveAutenticacao VARCHAR(50))
BEGIN
    INSERT INTO tbUsuarioLogado (idUsuario, idModuloSistema, DataLogin, DataOperacao, Status, FlagBloqueio, Versao, ChaveAutenticacao)
    VALUES (p_idUsuario, p_idModuloSistema, COALESCE(p_DataLogin, NOW()), COALESCE(p_DataOperacao, NOW()), COALESCE(p_Status, 1),
            COALESCE(p_FlagBloqueio, 0) <> 0, p_Versao, COALESCE(NULLIF(p_ChaveAutenticacao, ''), '0'))
    ON DUPLICATE KEY UPDATE
        DataLogin = VALUES(DataLogin), DataOperacao = VALUES(DataOperacao), Status = VALUES(Status),
        FlagBloqueio = VALUES(FlagBloqueio), Versao = VALUES(Versao), ChaveAutenticacao = VALUES(ChaveAutenticacao);
END$$

-- (idUsuario, idModuloSistema, Status, DataOperacao, ChaveAutenticacao, Versao)
-- Status 0 ends the session and frees the seat (key '0'). With Status 1 the key given is stored
-- ('' marks a new login waiting for the seat); a NULL key keeps the stored one.
CREATE PROCEDURE Upd_Dalredex_Home_AtualizaDadosUsuarioLogado(
    p_idUsuario BIGINT, p_idModuloSistema BIGINT, p_Status INT, p_DataOperacao DATETIME,
    p_ChaveAutenticacao VARCHAR(50), p_Versao VARCHAR(20))
BEGIN
    DECLARE v_Status INT DEFAULT COALESCE(p_Status, 0);
    DECLARE v_Data DATETIME DEFAULT COALESCE(p_DataOperacao, NOW());

    IF EXISTS (SELECT 1 FROM tbUsuarioLogado WHERE idUsuario = p_idUsuario AND idModuloSistema = p_idModuloSistema) THEN
        UPDATE tbUsuarioLogado
           SET DataLogin = IF(v_Status <> 0 AND p_ChaveAutenticacao IS NOT NULL AND p_ChaveAutenticacao <> ''
                              AND p_ChaveAutenticacao <> COALESCE(ChaveAutenticacao, ''), v_Data, DataLogin),
               ChaveAutenticacao = IF(v_Status = 0, '0', COALESCE(p_ChaveAutenticacao, ChaveAutenticacao, '0')),
               Status = v_Status,
               DataOperacao = v_Data,
               Versao = COALESCE(p_Versao, Versao)
         WHERE idUsuario = p_idUsuario AND idModuloSistema = p_idModuloSistema;
    ELSE
        INSERT INTO tbUsuarioLogado (idUsuario, idModuloSistema, DataLogin, DataOperacao, Status, Versao, ChaveAutenticacao)
        VALUES (p_idUsuario, p_idModuloSistema, v_Data, v_Data, v_Status, p_Versao,
                IF(v_Status = 0, '0', COALESCE(p_ChaveAutenticacao, '0')));
    END IF;
END$$

-- ---------------------------------------------------------------------------------------------
-- Menu: @flagSubMenu = 0 the main menu (areas first, then their items), 1 the vehicle pop-up menu.
-- Administrators and internal users get every item (items flagged internal only for internal
-- users); a common user gets the items granted in tbUsuarioMenuSistema and the areas holding them.
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE Qry_Dalredex_Home_RetornaMenu(p_idUsuario BIGINT, p_flagSubMenu INT)
BEGIN
    DECLARE v_Adm TINYINT DEFAULT 0;
    DECLARE v_Interno TINYINT DEFAULT 0;

    SELECT FlagAdministrador, FlagUsuarioInterno INTO v_Adm, v_Interno
      FROM tbUsuario WHERE idUsuario = p_idUsuario;

    SELECT p.KeyName                        AS KeyNamePai,
           m.NomeExibicao,
           m.KeyName,
           CAST(m.ExibirMarcador AS SIGNED) AS ExibirMarcador,
           CAST(m.FlagSeparador AS SIGNED)  AS FlagSeparador,
           m.idMenuSistema
      FROM tbMenuSistema m
      LEFT JOIN tbMenuSistema p ON p.idMenuSistema = m.idPai
     WHERE m.FlagAtivo = 1
       AND m.FlagSubMenu = (COALESCE(p_flagSubMenu, 0) <> 0)
       AND EXISTS (SELECT 1 FROM tbUsuario u WHERE u.idUsuario = p_idUsuario AND u.FlagAtivo = 1 AND u.FakeDelete = 0)
       AND (m.FlagUsuarioInterno = 0 OR v_Interno = 1)
       AND (m.FlagAdministrador = 0 OR v_Adm = 1 OR v_Interno = 1)
       AND (v_Adm = 1 OR v_Interno = 1
            OR EXISTS (SELECT 1 FROM tbUsuarioMenuSistema um
                        WHERE um.idUsuario = p_idUsuario AND um.idMenuSistema = m.idMenuSistema)
            OR (m.idPai IS NULL AND m.FlagSubMenu = 0
                AND EXISTS (SELECT 1 FROM tbMenuSistema f
                              JOIN tbUsuarioMenuSistema uf ON uf.idMenuSistema = f.idMenuSistema AND uf.idUsuario = p_idUsuario
                             WHERE f.idPai = m.idMenuSistema AND f.FlagAtivo = 1)))
     ORDER BY (m.idPai IS NOT NULL), m.Ordem, m.idMenuSistema;
END$$

-- ---------------------------------------------------------------------------------------------
-- Preferences and grid layout
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE Qry_Dalredex_Cadastro_PreferenciaUsuario_RetornaDados(p_idUsuario BIGINT)
BEGIN
    SELECT idPreferenciaUsuario, idUsuario,
           FlagAtualizacaoAutomatica, FlagAtualizaAlerta, FlagAtualizaMensagem,
           FlagLembreteAlerta, FlagLembreteMensagem, FlagTocarSons,
           RaioPOI, CategoriaPOI,
           IF(TempoAtualizacaoAutomatica > 0, TempoAtualizacaoAutomatica, 60000) AS TempoAtualizacaoAutomatica
      FROM tbPreferenciaUsuario
     WHERE idUsuario = p_idUsuario AND NomeTela = ''
     ORDER BY idPreferenciaUsuario
     LIMIT 1;
END$$

-- Main.SalvaLayout: (idUsuario, NomeTela "", Layout, idModuloSistema, AtualizacaoAutomatica, LembreteAlerta,
-- LembreteMensagem, AlertaSonoro, RaioPOI, CategoriaPOI, TempoAtualizacaoAutomatica, AtualizaAlerta, AtualizaMensagem)
CREATE PROCEDURE insPreferenciaUsuario(
    p_idUsuario BIGINT, p_NomeTela VARCHAR(100), p_Layout LONGTEXT, p_idModuloSistema BIGINT,
    p_FlagAtualizacaoAutomatica INT, p_FlagLembreteAlerta INT, p_FlagLembreteMensagem INT, p_FlagTocarSons INT,
    p_RaioPOI INT, p_CategoriaPOI VARCHAR(100), p_TempoAtualizacaoAutomatica INT,
    p_FlagAtualizaAlerta INT, p_FlagAtualizaMensagem INT)
BEGIN
    INSERT INTO tbPreferenciaUsuario (idUsuario, idModuloSistema, NomeTela, Layout, FlagAtualizacaoAutomatica, FlagLembreteAlerta,
                                      FlagLembreteMensagem, FlagTocarSons, RaioPOI, CategoriaPOI, TempoAtualizacaoAutomatica,
                                      FlagAtualizaAlerta, FlagAtualizaMensagem, DataAlteracao)
    VALUES (p_idUsuario, COALESCE(p_idModuloSistema, 20150325164100), COALESCE(p_NomeTela, ''), p_Layout,
            COALESCE(p_FlagAtualizacaoAutomatica, 1) <> 0, COALESCE(p_FlagLembreteAlerta, 1) <> 0,
            COALESCE(p_FlagLembreteMensagem, 1) <> 0, COALESCE(p_FlagTocarSons, 0) <> 0,
            COALESCE(p_RaioPOI, 0), COALESCE(p_CategoriaPOI, 'TODOS'),
            IF(COALESCE(p_TempoAtualizacaoAutomatica, 0) > 0, p_TempoAtualizacaoAutomatica, 60000),
            COALESCE(p_FlagAtualizaAlerta, 1) <> 0, COALESCE(p_FlagAtualizaMensagem, 1) <> 0, NOW())
    ON DUPLICATE KEY UPDATE
        Layout = VALUES(Layout),
        FlagAtualizacaoAutomatica = VALUES(FlagAtualizacaoAutomatica),
        FlagLembreteAlerta = VALUES(FlagLembreteAlerta),
        FlagLembreteMensagem = VALUES(FlagLembreteMensagem),
        FlagTocarSons = VALUES(FlagTocarSons),
        RaioPOI = VALUES(RaioPOI),
        CategoriaPOI = VALUES(CategoriaPOI),
        TempoAtualizacaoAutomatica = VALUES(TempoAtualizacaoAutomatica),
        FlagAtualizaAlerta = VALUES(FlagAtualizaAlerta),
        FlagAtualizaMensagem = VALUES(FlagAtualizaMensagem),
        DataAlteracao = VALUES(DataAlteracao);
END$$

-- Column 0: the main grid's saved layout (no row while none is saved)
CREATE PROCEDURE Qry_Dalredex_Home_RetornaLayoutGrid(p_idUsuario BIGINT, p_idModuloSistema BIGINT)
BEGIN
    SELECT Layout
      FROM tbPreferenciaUsuario
     WHERE idUsuario = p_idUsuario
       AND idModuloSistema = COALESCE(p_idModuloSistema, idModuloSistema)
       AND NomeTela = ''
       AND Layout IS NOT NULL AND Layout <> ''
     LIMIT 1;
END$$

-- ---------------------------------------------------------------------------------------------
-- Main vehicle grid (typed DataSet dsHomeGridPrincipal plus the grid's Produto and NomeImagemBateria)
-- (idUsuario, FlagUsuarioInterno, RaioPOI, CategoriaPOI, FiltroCliente, FiltroFrota, FiltroPlaca,
--  FiltroStatus, FiltroProduto, idOrganizacao, FaixaComunicacao1..4 (minutes), VeiculosAlerta)
-- An empty or NULL filter does not filter; a filter matches anywhere in the text.
-- Alerts flagged for the central (FlagCentral) count for internal users only.
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE Qry_Dalredex_Home_GridPrincipal(
    p_idUsuario BIGINT, p_FlagUsuarioInterno INT, p_RaioPOI INT, p_CategoriaPOI VARCHAR(100),
    p_FiltroCliente VARCHAR(100), p_FiltroFrota VARCHAR(100), p_FiltroPlaca VARCHAR(100),
    p_FiltroStatus VARCHAR(100), p_FiltroProduto VARCHAR(100), p_idOrganizacao BIGINT,
    p_FaixaComunicacao1 INT, p_FaixaComunicacao2 INT, p_FaixaComunicacao3 INT, p_FaixaComunicacao4 INT,
    p_VeiculosAlerta INT)
BEGIN
    DECLARE v_Interno TINYINT DEFAULT (COALESCE(p_FlagUsuarioInterno, 0) <> 0);
    DECLARE v_Raio INT DEFAULT COALESCE(p_RaioPOI, 0);
    DECLARE v_Categoria VARCHAR(100) DEFAULT COALESCE(p_CategoriaPOI, '');
    DECLARE v_F1 INT DEFAULT COALESCE(p_FaixaComunicacao1, 5);
    DECLARE v_F2 INT DEFAULT COALESCE(p_FaixaComunicacao2, 10);
    DECLARE v_F3 INT DEFAULT COALESCE(p_FaixaComunicacao3, 15);
    DECLARE v_F4 INT DEFAULT COALESCE(p_FaixaComunicacao4, 20);

    IF v_Categoria = 'TODOS' THEN SET v_Categoria = ''; END IF;

    DROP TEMPORARY TABLE IF EXISTS tmpGridPrincipal;
    CREATE TEMPORARY TABLE tmpGridPrincipal (
        `B`                  TINYINT UNSIGNED NULL,
        `I`                  VARCHAR(23)  NULL,
        `FaixaComunicacao`   INT          NULL,
        `IconeGR`            INT          NULL,
        `NomeGR`             VARCHAR(100) NULL,
        `Cliente`            VARCHAR(100) NULL,
        `Frota`              VARCHAR(100) NULL,
        `Placa`              VARCHAR(25)  NULL,
        `Status`             VARCHAR(50)  NULL,
        `Última Comunicação` DATETIME     NULL,
        `Km/h`               TINYINT UNSIGNED NULL,
        `Endereço`           VARCHAR(120) NULL,
        `Cidade`             VARCHAR(50)  NULL,
        `UF`                 VARCHAR(2)   NULL,
        `Ponto de Interesse` VARCHAR(100) NULL,
        `Latitude`           DOUBLE       NULL,
        `Longitude`          DOUBLE       NULL,
        `Observação`         VARCHAR(150) NULL,
        `Financeiro`         TINYINT UNSIGNED NULL,
        `FlagAlerta`         INT          NULL,
        `FlagMensagem`       INT          NULL,
        `FlagPortatil`       INT          NULL,
        `idVeiculo`          BIGINT       NULL,
        `idCliente`          BIGINT       NULL,
        `Tipo`               VARCHAR(50)  NULL,
        `Produto`            VARCHAR(50)  NULL,
        `NomeImagemBateria`  VARCHAR(50)  NULL
    );

    INSERT INTO tmpGridPrincipal
    SELECT up.Bloqueio,
           CASE WHEN e.FlagPortatil = 1
                THEN CONCAT(IF(up.Carregando = 1, '11', '10'), '|', COALESCE(up.NivelBateria, 0))
                ELSE CAST(COALESCE(up.Ignicao, 0) AS CHAR) END,
           CASE WHEN up.Data IS NULL THEN 5
                WHEN TIMESTAMPDIFF(MINUTE, up.Data, NOW()) <= v_F1 THEN 1
                WHEN TIMESTAMPDIFF(MINUTE, up.Data, NOW()) <= v_F2 THEN 2
                WHEN TIMESTAMPDIFF(MINUTE, up.Data, NOW()) <= v_F3 THEN 3
                WHEN TIMESTAMPDIFF(MINUTE, up.Data, NOW()) <= v_F4 THEN 4
                ELSE 5 END,
           IF(gr.NomeGR IS NULL, 1, 2),
           gr.NomeGR,
           c.Nome, v.Frota, v.Placa, s.Status,
           up.Data,
           LEAST(COALESCE(up.Velocidade, 0), 255),
           up.Endereco, up.Cidade, up.UF,
           CASE WHEN v_Raio > 0 AND up.idVeiculo IS NOT NULL THEN
                (SELECT pi.Descricao
                   FROM tbPontoInteresse pi
                   JOIN tbCategoriaPontoInteresse cp ON cp.idCategoriaPontoInteresse = pi.idCategoriaPontoInteresse
                  WHERE pi.FakeDelete = 0
                    AND (pi.idCliente IS NULL OR pi.idCliente = v.idCliente)
                    AND (v_Categoria = '' OR cp.Categoria = v_Categoria)
                    AND fn_Dalredex_DistanciaMetros(up.Latitude, up.Longitude, pi.Latitude, pi.Longitude) <= v_Raio
                  ORDER BY fn_Dalredex_DistanciaMetros(up.Latitude, up.Longitude, pi.Latitude, pi.Longitude)
                  LIMIT 1)
           END,
           up.Latitude, up.Longitude,
           v.Observacao,
           IF(v.PendenciaFinanceira = 1, 2, 0),
           IF(EXISTS (SELECT 1 FROM tbEvento ev
                       WHERE ev.idVeiculo = v.idVeiculo AND ev.Status <> 'Concluído'
                         AND (ev.FlagCentral = 0 OR v_Interno = 1)), 1, 0),
           IF(COALESCE(e.HabilitaTeclado, 0) = 1, 1, 0),
           COALESCE(e.FlagPortatil, 0),
           v.idVeiculo, v.idCliente, v.TipoVeiculo,
           e.Produto,
           CASE WHEN e.FlagPortatil = 1 THEN
                CONCAT('bateria_',
                       CASE WHEN COALESCE(up.NivelBateria, 0) <= 10 THEN 'vazia'
                            WHEN up.NivelBateria <= 25 THEN 'vermelha'
                            WHEN up.NivelBateria <= 50 THEN 'laranja'
                            WHEN up.NivelBateria <= 75 THEN 'amarela'
                            ELSE 'verde' END,
                       IF(up.Carregando = 1, '_carregando', ''), '.png')
           END
      FROM tbVeiculo v
      JOIN tbCliente c ON c.idCliente = v.idCliente
      LEFT JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
      LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
      LEFT JOIN tbStatusVeiculo s ON s.idStatusVeiculo = v.idStatusVeiculo
      LEFT JOIN (SELECT vg.idVeiculo, MIN(g.NomeFantasia) AS NomeGR
                   FROM tbVeiculoGerenciadoraRiscoSeguradora vg
                   JOIN tbGerenciadoraRisco g ON g.idGerenciadoraRisco = vg.idGerenciadoraRisco
                  WHERE vg.Status = 'Aceito' AND (vg.DataFim IS NULL OR vg.DataFim > NOW())
                  GROUP BY vg.idVeiculo) gr ON gr.idVeiculo = v.idVeiculo
     WHERE v.FakeDelete = 0
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1
       AND (p_idOrganizacao IS NULL OR c.idOrganizacao = p_idOrganizacao)
       AND (COALESCE(p_FiltroCliente, '') = '' OR c.Nome LIKE CONCAT('%', p_FiltroCliente, '%'))
       AND (COALESCE(p_FiltroFrota, '') = '' OR v.Frota LIKE CONCAT('%', p_FiltroFrota, '%'))
       AND (COALESCE(p_FiltroPlaca, '') = '' OR v.Placa LIKE CONCAT('%', p_FiltroPlaca, '%'))
       AND (COALESCE(p_FiltroStatus, '') = '' OR s.Status LIKE CONCAT('%', p_FiltroStatus, '%'))
       AND (COALESCE(p_FiltroProduto, '') = '' OR e.Produto LIKE CONCAT('%', p_FiltroProduto, '%'));

    IF COALESCE(p_VeiculosAlerta, 0) <> 0 THEN
        DELETE FROM tmpGridPrincipal WHERE FlagAlerta <> 1;
    END IF;

    SELECT * FROM tmpGridPrincipal ORDER BY Cliente, Frota, Placa;
    DROP TEMPORARY TABLE IF EXISTS tmpGridPrincipal;
END$$

-- ---------------------------------------------------------------------------------------------
-- Counters of the main window
-- ---------------------------------------------------------------------------------------------

-- Unread keypad messages of the vehicles the user sees, per message
CREATE PROCEDURE Qry_Dalredex_Home_RetornaQtdeMensagem2(p_idUsuario BIGINT)
BEGIN
    SELECT m.Mensagem,
           COUNT(*)                AS Quantidade,
           MAX(m.idMensagemTeclado) AS UltimoIdMensagem
      FROM tbMensagemTeclado m
     WHERE m.FlagLida = 0
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, m.idVeiculo) = 1
     GROUP BY m.Mensagem
     ORDER BY m.Mensagem;
END$$

-- Alerts not concluded of the vehicles the user sees, per alert; central alerts only for internal users
CREATE PROCEDURE Qry_Dalredex_Home_RetornaQtdeAlerta2(p_idUsuario BIGINT, p_FlagUsuarioInterno INT)
BEGIN
    SELECT ev.Descricao     AS Alerta,
           COUNT(*)         AS Quantidade,
           MAX(ev.idEvento) AS UltimoIdEvento
      FROM tbEvento ev
     WHERE ev.Status <> 'Concluído'
       AND (ev.FlagCentral = 0 OR COALESCE(p_FlagUsuarioInterno, 0) <> 0)
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, ev.idVeiculo) = 1
     GROUP BY ev.Descricao
     ORDER BY ev.Descricao;
END$$

-- ---------------------------------------------------------------------------------------------
-- User e-mail, equipment data, output action names
-- ---------------------------------------------------------------------------------------------

-- @Usuario: the login name or the user id
CREATE PROCEDURE Qry_Dalredex_RetornaEmailUsuario(p_Usuario VARCHAR(100))
BEGIN
    SELECT Email
      FROM tbUsuario
     WHERE (Usuario = p_Usuario OR CAST(idUsuario AS CHAR) = p_Usuario)
       AND Email <> '' AND FakeDelete = 0;
END$$

CREATE PROCEDURE Qry_Dalredex_Operacao_RetornaDadosEquipamento(p_idUsuario BIGINT, p_idVeiculo BIGINT)
BEGIN
    SELECT e.idEquipamento,
           e.NumSerie,
           e.Modelo,
           e.Fabricante,
           COALESCE(up.TipoTransmissao, 'GPRS') AS TipoTransmissao,
           e.HabilitaTeclado,
           e.HabilitaSolicitaPosicao,
           e.HabilitaContraSenha,
           e.HabilitaRPM,
           e.HabilitaTemperatura,
           e.AntenaSatelite,
           e.Hibrido,
           e.Imobilizador,
           v.PendenciaFinanceira,
           e.VersaoModuloR,
           CAST((SELECT COUNT(DISTINCT gf.idGrupo)
                   FROM tbGrupoFormulario gf
                   JOIN tbGrupo g ON g.idGrupo = gf.idGrupo
                  WHERE gf.FakeDelete = 0 AND g.FakeDelete = 0 AND g.idCliente = v.idCliente) AS SIGNED) AS QtdeGrupoFormulario
      FROM tbVeiculo v
      JOIN tbEquipamento e ON e.idEquipamento = v.idEquipamento
      LEFT JOIN tbUltimaPosicao up ON up.idVeiculo = v.idVeiculo
     WHERE v.idVeiculo = p_idVeiculo
       AND fn_Dalredex_VeiculoVisivel(p_idUsuario, v.idVeiculo) = 1;
END$$

-- Columns 0 and 1: the names of the "on" and "off" actions of an output category
CREATE PROCEDURE Qry_Dalredex_Operacao_Geral_RetornaNomeAcoesSaida(p_idCategoriaSensor BIGINT)
BEGIN
    SELECT AcaoLigar, AcaoDesligar
      FROM tbCategoriaSensor
     WHERE idCategoriaSensor = p_idCategoriaSensor;
END$$

DELIMITER ;
