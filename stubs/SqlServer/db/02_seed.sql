-- Stand-in for the SQL Server database of Dalredex (part of the SQL Server stand-in, stubs/SqlServer):
-- the rows the program needs before anyone can use it: one organisation with its clients, users
-- (admin/admin, interno/interno, comum/comum), equipment and vehicles with a last position each,
-- the lists the combos read, the menu Qry_Dalredex_Home_RetornaMenu returns and the version row.
-- Loaded as root by stubs/SqlServer/mariadb.sh after 01_tables.sql.

USE Dalredex;

-- ---------------------------------------------------------------------------------------------
-- Organisation, clients, groups, users
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbOrganizacao (idOrganizacao, Nome, RazaoSocial, CNPJ, QtdeLicenca) VALUES
    (1, 'Rastreamento Exemplo', 'Rastreamento Exemplo Ltda', '11.111.111/0001-11', 10);

INSERT INTO tbCliente (idCliente, idOrganizacao, Nome, RazaoSocial, NomeFantasia, CNPJ, InscricaoEstadual, Email, Telefone, Segmento) VALUES
    (1, 1, 'Transportadora Exemplo', 'Transportadora Exemplo Ltda', 'Transportadora Exemplo', '22.222.222/0001-22', '110.042.490.114', 'contato@transportadora.example', '(11) 3333-4444', 'Transporte de Cargas'),
    (2, 1, 'Logística Modelo', 'Logística Modelo S.A.', 'Logística Modelo', '33.333.333/0001-33', '0623079040081', 'contato@logistica.example', '(41) 3222-1111', 'Logística');

INSERT INTO tbGrupo (idGrupo, idCliente, Nome, Descricao, idUsuarioCriacao) VALUES
    (1, 1, 'Frota São Paulo', 'Veículos que rodam na Grande São Paulo', 1),
    (2, 1, 'Macros Padrão', 'Grupo de mensagens do teclado', 1);

INSERT INTO tbUsuario (idUsuario, idOrganizacao, idCliente, idGrupo, Usuario, Senha, Nome, Email, CPF, DataValidade,
                       FlagAdministrador, FlagUsuarioInterno, FlagAcessoExterno, EnderecoAcesso) VALUES
    (1, 1, 1,    NULL, 'admin',   'admin',   'Administrador',       'admin@transportadora.example',  '111.111.111-11', '2099-12-31 00:00:00', 1, 0, 1, '*'),
    (2, 1, NULL, NULL, 'interno', 'interno', 'Operador da Central', 'central@rastreamento.example',  '222.222.222-22', '2099-12-31 00:00:00', 0, 1, 1, '*'),
    (3, 1, 1,    NULL, 'comum',   'comum',   'Usuário Comum',       'usuario@transportadora.example', '333.333.333-33', '2099-12-31 00:00:00', 0, 0, 1, '*');

INSERT INTO tbGrupoUsuario (idGrupo, idUsuario) VALUES (1, 1);

INSERT INTO tbModuloSistema (idModuloSistema, Nome) VALUES (20150325164100, 'Dalredex');

-- The program's own version, so no forced update starts.
INSERT INTO tbVersao (idModuloSistema, Versao, PathUpd, DataLimiteUpdate) VALUES
    (20150325164100, '0.328', 'http://127.0.0.1/dalredex/0.328/Setup.exe', '2099-12-31 00:00:00');

-- ---------------------------------------------------------------------------------------------
-- Vehicle status, equipment, vehicles
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbStatusVeiculo (idStatusVeiculo, Status) VALUES
    (1, 'Ativo'), (2, 'Inativo'), (3, 'Manutenção'), (4, 'Revisão'), (5, 'Sinistro'), (6, 'Indisponível');

INSERT INTO tbEquipamento (idEquipamento, idOrganizacao, NumSerie, Modelo, Fabricante, Produto, Configuracao, VersaoFirmware, VersaoModuloR,
                           VersaoImobilizador, SenhaEmbarcada, Operadora, Telefone, SimCard,
                           HabilitaTeclado, HabilitaSolicitaPosicao, HabilitaContraSenha, HabilitaRPM, HabilitaTemperatura,
                           AntenaSatelite, Hibrido, Imobilizador, FlagPortatil, idGrupoFormularioAtual) VALUES
    (1, 1, '100001', 'MXT-150',   'Maxtrack', 'Rastreador com Bloqueio', 'Bloqueio + Teclado', '2.1.7', '5.12', '5.12', '4821', 'Vivo',  '(11) 99999-0001', '89551000000000000011', 1, 1, 1, 1, 0, 0, 0, 1, 0, 2),
    (2, 1, '100002', 'MXT-150',   'Maxtrack', 'Rastreador com Bloqueio', 'Bloqueio',           '2.1.7', '',     NULL,   '',     'Claro', '(11) 99999-0002', '89551000000000000022', 0, 1, 0, 0, 0, 0, 0, 0, 0, NULL),
    (3, 1, '100003', 'ST340',     'Suntech',  'Rastreador de Carreta',   'Engate',             '1.0.4', '',     NULL,   '',     'TIM',   '(21) 99999-0003', '89551000000000000033', 0, 1, 0, 0, 1, 0, 0, 0, 0, NULL),
    (4, 1, '100004', 'ST340',     'Suntech',  'Rastreador',              'Padrão',             '1.0.4', '',     NULL,   '',     'Vivo',  '(11) 99999-0004', '89551000000000000044', 0, 1, 0, 0, 0, 0, 0, 0, 0, NULL),
    (5, 1, '100005', 'GT300',     'Queclink', 'Rastreador Portátil',     'Portátil',           '3.0.1', '',     NULL,   '',     'Oi',    '(41) 99999-0005', '89551000000000000055', 0, 1, 0, 0, 0, 0, 0, 0, 1, NULL),
    (6, 1, '100006', 'S300 Plus', 'Satlink',  'Rastreador Híbrido',      'Satelital + GPRS',   '4.2.0', '',     NULL,   '',     'Claro', '(31) 99999-0006', '89551000000000000066', 1, 1, 0, 1, 0, 1, 1, 0, 0, NULL);

-- PendenciaFinanceira is left to its default (1, pending) on vehicles 2 and 4.
INSERT INTO tbVeiculo (idVeiculo, idCliente, idEquipamento, idStatusVeiculo, Frota, Placa, Marca, Modelo, Cor, Chassi, Renavam,
                       AnoFabricacao, AnoModelo, TipoVeiculo, Segmento, Proprietario, PendenciaFinanceira) VALUES
    (1, 1, 1, 1, '101', 'ABC1D23', 'Scania',   'R450',      'Branco',   '9BSR4X200K3912345', 11234567890, 2019, 2020, 'Caminhão',   'Transporte de Cargas', 'Transportadora Exemplo Ltda', 0),
    (3, 1, 3, 1, '103', 'GHI7J89', 'Randon',   'SR BA',     'Cinza',    '9ADG1243JKM123456', 11234567892, 2018, 2018, 'Carreta',    'Transporte de Cargas', 'Transportadora Exemplo Ltda', 0),
    (5, 2, 5, 1, 'P01', 'PORT01',  'Queclink', 'GT300',     'Preto',    '',                  0,           2022, 2022, 'Portátil',   'Logística',            'Logística Modelo S.A.',       0),
    (6, 2, 6, 1, '201', 'MNO3P45', 'Mercedes', 'Atego 2430','Azul',     '9BM958074KB123456', 11234567895, 2020, 2021, 'Caminhão',   'Logística',            'Logística Modelo S.A.',       0);
INSERT INTO tbVeiculo (idVeiculo, idCliente, idEquipamento, idStatusVeiculo, Frota, Placa, Marca, Modelo, Cor, Chassi, Renavam,
                       AnoFabricacao, AnoModelo, TipoVeiculo, Segmento, Proprietario) VALUES
    (2, 1, 2, 1, '102', 'DEF4G56', 'Volvo',    'FH 540',    'Vermelho', '9BVAG40D5LE123456', 11234567891, 2020, 2020, 'Caminhão',   'Transporte de Cargas', 'Transportadora Exemplo Ltda'),
    (4, 1, 4, 3, '104', 'JKL0M12', 'Fiat',     'Fiorino',   'Branco',   '9BD2651JHK9123456', 11234567893, 2017, 2018, 'Utilitário', 'Transporte de Cargas', 'Transportadora Exemplo Ltda');

INSERT INTO tbGrupoVeiculo (idGrupo, idVeiculo) VALUES (1, 1), (1, 2), (1, 4);

-- Last position of each vehicle, relative to the time the rows are loaded
INSERT INTO tbUltimaPosicao (idUltimaPosicao, idVeiculo, idEquipamento, Data, DataGPS, Latitude, Longitude, Velocidade, Ignicao, Bloqueio,
                             Satelites, Sinal, Endereco, Cidade, UF, TipoTransmissao, NivelBateria, Carregando, Odometro, MCC, MNC, LAC, CellId) VALUES
    (1, 1, 1, NOW() - INTERVAL 2 MINUTE,  NOW() - INTERVAL 2 MINUTE,  -23.550520, -46.633308, 78, 1, 0, 11, 'Bom',     'Praça da Sé, 100 - Sé',                  'São Paulo',      'SP', 'GPRS', NULL, 0, 152340.5, 724, 6, 1201, 30411),
    (2, 2, 2, NOW() - INTERVAL 8 MINUTE,  NOW() - INTERVAL 8 MINUTE,  -23.561414, -46.655881,  0, 0, 1,  9, 'Bom',     'Avenida Paulista, 1000 - Bela Vista',    'São Paulo',      'SP', 'GPRS', NULL, 0,  98310.0, 724, 5, 1202, 30412),
    (3, 3, 3, NOW() - INTERVAL 3 HOUR,    NOW() - INTERVAL 3 HOUR,    -22.906847, -43.172897,  0, 0, 3,  7, 'Regular', 'Avenida Rio Branco, 1 - Centro',         'Rio de Janeiro', 'RJ', 'GPRS', NULL, 0,  45002.3, NULL, NULL, NULL, NULL),
    (4, 4, 4, NOW() - INTERVAL 2 DAY,     NOW() - INTERVAL 2 DAY,     -23.185708, -46.897806,  0, 0, 0,  0, 'Ruim',    'Rua Barão de Jundiaí, 200 - Centro',     'Jundiaí',        'SP', 'SMS',  NULL, 0,  60123.9, NULL, NULL, NULL, NULL),
    (5, 5, 5, NOW() - INTERVAL 18 MINUTE, NOW() - INTERVAL 18 MINUTE, -25.428356, -49.273251,  0, 0, 0,  6, 'Bom',     'Rua XV de Novembro, 500 - Centro',       'Curitiba',       'PR', 'GPRS',   85, 0,     NULL, 724, 4, 1301, 40221),
    (6, 6, 6, NOW() - INTERVAL 12 MINUTE, NOW() - INTERVAL 12 MINUTE, -19.916681, -43.934493, 45, 1, 0, 10, 'Bom',     'Avenida Afonso Pena, 1500 - Centro',     'Belo Horizonte', 'MG', 'GPRS', NULL, 0, 210554.1, 724, 6, 1401, 50331);

INSERT INTO tbPosicao (idVeiculo, idEquipamento, Data, DataGPS, Latitude, Longitude, Velocidade, Ignicao, Bloqueio, Satelites, Sinal, Endereco, Cidade, UF, TipoTransmissao, NivelBateria, Carregando)
SELECT idVeiculo, idEquipamento, Data, DataGPS, Latitude, Longitude, Velocidade, Ignicao, Bloqueio, Satelites, Sinal, Endereco, Cidade, UF, TipoTransmissao, NivelBateria, Carregando
FROM tbUltimaPosicao;

INSERT INTO tbObservacaoVeiculo (idVeiculo, idUsuario, Observacao, Data) VALUES
    (2, 1, 'Veículo em rota para Campinas', NOW() - INTERVAL 1 HOUR);
UPDATE tbVeiculo SET Observacao = 'Veículo em rota para Campinas' WHERE idVeiculo = 2;

-- ---------------------------------------------------------------------------------------------
-- Drivers
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbMotorista (idMotorista, idCliente, Nome, CPF, CNH, CategoriaCNH, TipoMotorista, Ibutton, RM, Telefone, Cidade, Bairro, UF) VALUES
    (1, 1, 'João da Silva',   '444.444.444-44', '01234567890', 'E', 'Funcionário', '01A2B3C4D5000012', 'RM001', '(11) 98888-0001', 'São Paulo', 'Sé',     'SP'),
    (2, 1, 'Pedro Oliveira',  '555.555.555-55', '01234567891', 'E', 'Agregado',    '01A2B3C4D5000013', 'RM002', '(11) 98888-0002', 'Osasco',    'Centro', 'SP'),
    (3, 2, 'Maria Souza',     '666.666.666-66', '01234567892', 'D', 'Funcionário', '01A2B3C4D5000014', 'RM003', '(41) 98888-0003', 'Curitiba',  'Centro', 'PR');

INSERT INTO tbMotoristaVeiculo (idMotorista, idVeiculo, DataInicio, idUsuario) VALUES (1, 1, NOW() - INTERVAL 5 DAY, 1);

-- ---------------------------------------------------------------------------------------------
-- Risk managers and mirroring
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbGerenciadoraRisco (idGerenciadoraRisco, RazaoSocial, NomeFantasia, CNPJ, InscricaoEstadual, FlagAssociacao) VALUES
    (1, 'Gerenciadora de Risco Alfa Ltda', 'GR Alfa',       '44.444.444/0001-44', 'ISENTO', 0),
    (2, 'Associação Beta de Transportadores', 'Associação Beta', '55.555.555/0001-55', 'ISENTO', 1);

INSERT INTO tbVeiculoGerenciadoraRiscoSeguradora (idVeiculo, idGerenciadoraRisco, Status, FlagEnviaComando, Seguradora, DataSolicitacao, DataInicio, idUsuarioSolicitacao) VALUES
    (6, 1, 'Aceito',     1, 'Seguradora Exemplo', NOW() - INTERVAL 10 DAY, NOW() - INTERVAL 9 DAY, 1),
    (2, 1, 'Solicitado', 0, 'Seguradora Exemplo', NOW() - INTERVAL 1 DAY,  NULL,                   1);

-- ---------------------------------------------------------------------------------------------
-- Points of interest
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbCategoriaPontoInteresse (idCategoriaPontoInteresse, Categoria) VALUES
    (1, 'Base'), (2, 'Cliente'), (3, 'Posto de Combustível'), (4, 'Área de Risco');

INSERT INTO tbPontoInteresse (idCliente, idCategoriaPontoInteresse, Descricao, Endereco, Latitude, Longitude, Raio) VALUES
    (1,    1, 'Base Central São Paulo', 'Praça da Sé, 50 - Sé, São Paulo/SP',           -23.551000, -46.634000, 200),
    (NULL, 3, 'Posto Paulista',         'Avenida Paulista, 1100 - Bela Vista, São Paulo/SP', -23.562000, -46.655000, 100),
    (2,    2, 'Cliente Curitiba',       'Rua XV de Novembro, 600 - Centro, Curitiba/PR', -25.429000, -49.274000, 150);

-- ---------------------------------------------------------------------------------------------
-- Alerts, keypad forms and messages
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbTipoAlerta (idTipoAlerta, Descricao, Prioridade, FlagSinistro, FlagCentral) VALUES
    (1, 'Botão de Pânico',                 'URGENTE', 1, 1),
    (2, 'Excesso de Velocidade',           'NORMAL',  0, 0),
    (3, 'Violação de Cerca',               'NORMAL',  0, 0),
    (4, 'Ignição Ligada Fora de Horário',  'NORMAL',  0, 0),
    (5, 'Desengate de Carreta',            'URGENTE', 1, 1),
    (6, 'Temperatura Fora da Faixa',       'NORMAL',  0, 0),
    (7, 'Veículo sem Motorista',           'NORMAL',  0, 0),
    (8, 'Perda de Sinal GPS',              'NORMAL',  0, 0);

INSERT INTO tbEvento (idEvento, idVeiculo, idTipoAlerta, Descricao, Status, Observacao, Prioridade, FlagCentral, Latitude, Longitude, Endereco, DataCriacao) VALUES
    (1, 1, 2, 'Excesso de Velocidade', 'Aberto',       '',                         'NORMAL',  0, -23.550520, -46.633308, 'Praça da Sé, 100 - Sé',                 NOW() - INTERVAL 30 MINUTE),
    (2, 2, 2, 'Excesso de Velocidade', 'Em Andamento', 'Motorista contatado. ',    'NORMAL',  0, -23.561414, -46.655881, 'Avenida Paulista, 1000 - Bela Vista',   NOW() - INTERVAL 50 MINUTE),
    (3, 1, 1, 'Botão de Pânico',       'Aberto',       '',                         'URGENTE', 1, -23.550520, -46.633308, 'Praça da Sé, 100 - Sé',                 NOW() - INTERVAL 5 MINUTE),
    (4, 4, 3, 'Violação de Cerca',     'Concluído',    'Verificado com o cliente.', 'NORMAL', 0, -23.185708, -46.897806, 'Rua Barão de Jundiaí, 200 - Centro',    NOW() - INTERVAL 3 DAY),
    (5, 6, 8, 'Perda de Sinal GPS',    'Aberto',       '',                         'NORMAL',  0, -19.916681, -43.934493, 'Avenida Afonso Pena, 1500 - Centro',    NOW() - INTERVAL 2 HOUR);
UPDATE tbEvento SET DataConclusao = NOW() - INTERVAL 2 DAY, idUsuarioConclusao = 1 WHERE idEvento = 4;

INSERT INTO tbFormulario (idFormulario, idCliente, Indice, Nome, Descricao, Tipo, Sentido, GrupoOrigem, GrupoDestino) VALUES
    (1, 1, 1, 'Início de Viagem',     'Motorista inicia a viagem',      'Mensagem', 'Veículo > Central', 1, 1),
    (2, 1, 2, 'Parada para Almoço',   'Motorista para para almoço',     'Mensagem', 'Veículo > Central', 1, 1),
    (3, 1, 3, 'Chegada ao Cliente',   'Motorista chegou ao cliente',    'Mensagem', 'Veículo > Central', 1, 1),
    (4, 1, 4, 'Fim de Viagem',        'Motorista encerra a viagem',     'Mensagem', 'Veículo > Central', 1, 1),
    (5, 1, 5, 'Texto Livre',          'Mensagem livre da central',      'Texto',    'Central > Veículo', 1, 1);

INSERT INTO tbGrupoFormulario (idGrupo, idFormulario, Ordem, idUsuario) VALUES
    (2, 1, 1, 1), (2, 2, 2, 1), (2, 3, 3, 1), (2, 4, 4, 1), (2, 5, 5, 1);

INSERT INTO tbMensagemTeclado (idMensagemTeclado, idVeiculo, idEquipamento, idFormulario, Mensagem, Conteudo, Data, FlagLida, DataLeitura, idUsuarioLeitura) VALUES
    (1, 1, 1, 1, 'Início de Viagem',   'Saída do CD São Paulo',   NOW() - INTERVAL 4 HOUR,  1, NOW() - INTERVAL 3 HOUR, 1),
    (2, 1, 1, 2, 'Parada para Almoço', 'Restaurante km 52',       NOW() - INTERVAL 40 MINUTE, 0, NULL, NULL),
    (3, 6, 6, 3, 'Chegada ao Cliente', 'Cliente BH - doca 3',     NOW() - INTERVAL 15 MINUTE, 0, NULL, NULL),
    (4, 1, 1, 2, 'Parada para Almoço', 'Posto Graal',             NOW() - INTERVAL 10 MINUTE, 0, NULL, NULL);

-- Sensor categories (outputs: the on/off action names), under the ids frmEnvioComando dispatches on:
-- 0 Porta, 5 Bloqueio, 45 Ignição, 46 Sirene, 69 Trava (1), 80 Trava 5ª roda, 178 Desengate Cavalo
INSERT INTO tbCategoriaSensor (idCategoriaSensor, Nome, Tipo, AcaoLigar, AcaoDesligar) VALUES
    (45,  'Ignição',           'Entrada', 'Ligar',     'Desligar'),
    (5,   'Bloqueio',          'Saída',   'Bloquear',  'Desbloquear'),
    (46,  'Sirene',            'Saída',   'Ligar',     'Desligar'),
    (69,  'Trava de Baú',      'Saída',   'Travar',    'Destravar'),
    (0,   'Porta',             'Entrada', 'Abrir',     'Fechar'),
    (6,   'Botão de Pânico',   'Entrada', 'Acionar',   'Desacionar'),
    (7,   'Temperatura',       'Entrada', 'Ligar',     'Desligar'),
    (178, 'Engate de Carreta', 'Saída',   'Engatar',   'Desengatar'),
    (80,  'Quinta Roda',       'Saída',   'Travar',    'Destravar');

-- ---------------------------------------------------------------------------------------------
-- Lists the combos read (NomeLista, ItemLista = text shown, ValorLista = value)
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbConteudoAuxiliar (NomeLista, ItemLista, ValorLista, Ordem) VALUES
    ('TempoSinistro', '60', '60', 1),
    ('SimNao', 'Sim', '1', 1), ('SimNao', 'Não', '0', 2),
    ('Prioridade', 'NORMAL', '0', 1), ('Prioridade', 'URGENTE', '1', 2),
    ('TipoDuracaoAlerta', 'Indeterminado', '0', 1), ('TipoDuracaoAlerta', 'Até a Data de Fim', '1', 2),
    ('TipoGeracaoAlerta', 'Gerar Alerta', '1', 1), ('TipoGeracaoAlerta', 'Somente Registrar', '0', 2),
    ('SentidoRota', 'Ida', '1', 1), ('SentidoRota', 'Volta', '2', 2), ('SentidoRota', 'Ida e Volta', '3', 3),
    ('TipoIgnicao', 'Todos', '2', 1), ('TipoIgnicao', 'Ligada', '1', 2), ('TipoIgnicao', 'Desligada', '0', 3),
    ('TempoSemComunicacao', '1 Hora', '60', 1), ('TempoSemComunicacao', '6 Horas', '360', 2), ('TempoSemComunicacao', '12 Horas', '720', 3),
    ('TempoSemComunicacao', '1 Dia', '1440', 4), ('TempoSemComunicacao', '2 Dias', '2880', 5), ('TempoSemComunicacao', '7 Dias', '10080', 6),
    ('TipoGR', 'Gerenciadora de Risco', '0', 1), ('TipoGR', 'Associação', '1', 2),
    ('TipoOrdenacao_RankingMotorista', 'Pontuação', '1', 1), ('TipoOrdenacao_RankingMotorista', 'Quantidade de Infrações', '2', 2),
    ('TipoSolicitacaoEspelhamento', 'Solicitar Espelhamento', '1', 1), ('TipoSolicitacaoEspelhamento', 'Cancelar Solicitação', '2', 2),
    ('ListaVelocidade', '60 Km/h', '60', 1), ('ListaVelocidade', '80 Km/h', '80', 2), ('ListaVelocidade', '100 Km/h', '100', 3), ('ListaVelocidade', '120 Km/h', '120', 4),
    ('TipoEnvioComando', 'Todos', '0', 1), ('TipoEnvioComando', 'GPRS', '1', 2), ('TipoEnvioComando', 'Satelital', '2', 3),
    ('TipoHistoricoBloqueio', 'Todos', '0', 1), ('TipoHistoricoBloqueio', 'Bloqueio', '1', 2), ('TipoHistoricoBloqueio', 'Desbloqueio', '2', 3),
    ('TipoHistoricoEspelhamento', 'Todos', '0', 1), ('TipoHistoricoEspelhamento', 'Solicitados', '1', 2), ('TipoHistoricoEspelhamento', 'Aceitos', '2', 3),
    ('TipoHistoricoEspelhamento', 'Recusados', '3', 4), ('TipoHistoricoEspelhamento', 'Encerrados', '4', 5),
    ('TipoHistoricoPosicao', 'Período', '0', 1), ('TipoHistoricoPosicao', 'Últimas Posições', '1', 2),
    ('TipoMensagem', 'Todas', '0', 1), ('TipoMensagem', 'Enviadas', '1', 2), ('TipoMensagem', 'Recebidas', '2', 3),
    ('TipoObservacao', 'Todas', '0', 1), ('TipoObservacao', 'Veículo', '1', 2), ('TipoObservacao', 'Alerta', '2', 3),
    ('TipoRelatorio', 'Histórico de Posições', '1', 1), ('TipoRelatorio', 'Histórico de Sensores', '2', 2), ('TipoRelatorio', 'Alertas Gerados', '3', 3),
    ('TipoSolicitacaoContraSenha', 'Todas', '0', 1), ('TipoSolicitacaoContraSenha', 'Contra-Senha', '1', 2), ('TipoSolicitacaoContraSenha', 'Sequência de Ignição', '2', 3),
    ('TipoVeiculo', 'Caminhão', 'Caminhão', 1), ('TipoVeiculo', 'Carreta', 'Carreta', 2), ('TipoVeiculo', 'Utilitário', 'Utilitário', 3),
    ('TipoVeiculo', 'Van', 'Van', 4), ('TipoVeiculo', 'Passeio', 'Passeio', 5), ('TipoVeiculo', 'Moto', 'Moto', 6), ('TipoVeiculo', 'Ônibus', 'Ônibus', 7),
    ('TipoVeiculo', 'Portátil', 'Portátil', 8),
    ('CategoriaCNH', 'A', 'A', 1), ('CategoriaCNH', 'B', 'B', 2), ('CategoriaCNH', 'C', 'C', 3), ('CategoriaCNH', 'D', 'D', 4), ('CategoriaCNH', 'E', 'E', 5),
    ('CategoriaCNH', 'AB', 'AB', 6), ('CategoriaCNH', 'AC', 'AC', 7), ('CategoriaCNH', 'AD', 'AD', 8), ('CategoriaCNH', 'AE', 'AE', 9),
    ('TipoMotorista', 'Funcionário', 'Funcionário', 1), ('TipoMotorista', 'Agregado', 'Agregado', 2), ('TipoMotorista', 'Terceiro', 'Terceiro', 3),
    ('UF', 'AC', 'AC', 1), ('UF', 'AL', 'AL', 2), ('UF', 'AM', 'AM', 3), ('UF', 'AP', 'AP', 4), ('UF', 'BA', 'BA', 5), ('UF', 'CE', 'CE', 6),
    ('UF', 'DF', 'DF', 7), ('UF', 'ES', 'ES', 8), ('UF', 'GO', 'GO', 9), ('UF', 'MA', 'MA', 10), ('UF', 'MG', 'MG', 11), ('UF', 'MS', 'MS', 12),
    ('UF', 'MT', 'MT', 13), ('UF', 'PA', 'PA', 14), ('UF', 'PB', 'PB', 15), ('UF', 'PE', 'PE', 16), ('UF', 'PI', 'PI', 17), ('UF', 'PR', 'PR', 18),
    ('UF', 'RJ', 'RJ', 19), ('UF', 'RN', 'RN', 20), ('UF', 'RO', 'RO', 21), ('UF', 'RR', 'RR', 22), ('UF', 'RS', 'RS', 23), ('UF', 'SC', 'SC', 24),
    ('UF', 'SE', 'SE', 25), ('UF', 'SP', 'SP', 26), ('UF', 'TO', 'TO', 27);

-- ---------------------------------------------------------------------------------------------
-- Menu. Main menu (FlagSubMenu = 0): four areas, each item's KeyName is a Case of
-- frmPrincipal.mnuPrincipal_Click. Vehicle pop-up menu (FlagSubMenu = 1): the keys of
-- frmPrincipal.ExecutaItemSubMenu.
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbMenuSistema (idMenuSistema, idPai, KeyName, NomeExibicao, Ordem, FlagSubMenu, ExibirMarcador, FlagSeparador, FlagAdministrador, FlagUsuarioInterno) VALUES
    (1,  NULL, 'Cadastro',  'Cadastro',  1, 0, 0, 0, 0, 0),
    (2,  NULL, 'Operacao',  'Operação',  2, 0, 0, 0, 0, 0),
    (3,  NULL, 'Consulta',  'Consulta',  3, 0, 0, 0, 0, 0),
    (4,  NULL, 'Relatorio', 'Relatório', 4, 0, 0, 0, 0, 0),

    (101, 1, 'Cad_Usuario',                     'Usuários',                                   101, 0, 0, 0, 1, 0),
    (102, 1, 'Cad_Motorista',                   'Motoristas',                                 102, 0, 0, 0, 0, 0),
    (103, 1, 'Cad_Veiculo',                     'Veículos',                                   103, 0, 0, 0, 0, 0),
    (104, 1, 'Cad_Grupo',                       'Grupos',                                     104, 0, 0, 0, 0, 0),
    (105, 1, 'Cad_ListaMotorista',              'Listas de Motoristas',                       105, 0, 0, 0, 0, 0),
    (106, 1, 'Cad_POI',                         'Pontos de Interesse',                        106, 0, 0, 1, 0, 0),
    (107, 1, 'Cad_Alerta_Sensor',               'Alertas de Sensores',                        107, 0, 0, 1, 0, 0),
    (108, 1, 'Cad_Alerta_Velocidade',           'Alertas de Velocidade',                      108, 0, 0, 0, 0, 0),
    (109, 1, 'Cad_Alerta_Temperatura',          'Alertas de Temperatura',                     109, 0, 0, 0, 0, 0),
    (110, 1, 'Cad_Alerta_VeiculoSemMotorista',  'Alertas de Veículos sem Motorista',          110, 0, 0, 0, 0, 0),
    (111, 1, 'Cad_Cerca_Alvo',                  'Cercas Eletrônicas - Alvo',                  111, 0, 0, 1, 0, 0),
    (112, 1, 'Cad_Cerca_Tempo_Limite',          'Cercas Eletrônicas - Tempo Limite',          112, 0, 0, 0, 0, 0),
    (113, 1, 'Cad_Cerca_Logradouro',            'Cercas Eletrônicas - Logradouro',            113, 0, 0, 0, 0, 0),
    (114, 1, 'Cad_Cerca_Poligonal',             'Cercas Eletrônicas - Poligonal',             114, 0, 0, 0, 0, 0),
    (115, 1, 'Cad_Cerca_Rota_Deslocamento',     'Cercas Eletrônicas - Rota de Deslocamento',  115, 0, 0, 0, 0, 0),
    (116, 1, 'Cad_PGR_Embarcador_Regiao',       'PGR - Embarcador/Região',                    116, 0, 0, 1, 0, 0),
    (117, 1, 'Cad_Telemetria_GPS',              'Telemetria GPS',                             117, 0, 0, 0, 0, 0),
    (118, 1, 'Cad_Lista_Comandos',              'Listas de Comandos',                         118, 0, 0, 0, 0, 0),
    (119, 1, 'Cad_Gerenciadora_Risco',          'Gerenciadoras de Risco',                     119, 0, 0, 1, 0, 0),
    (120, 1, 'Cad_Associacao_Veiculo',          'Associações de Veículos',                    120, 0, 0, 0, 0, 0),
    (121, 1, 'Cad_Esp_Automatico',              'Espelhamento Automático',                    121, 0, 0, 0, 0, 0),
    (122, 1, 'Cad_Ace_Esp_Automatico',          'Aceite de Espelhamento Automático',          122, 0, 0, 0, 0, 0),
    (123, 1, 'Cad_Agendamento_Relatorio',       'Agendamento de Relatórios',                  123, 0, 0, 1, 0, 0),
    (124, 1, 'Cad_Preferencia_Usuario',         'Preferências do Usuário',                    124, 0, 0, 1, 0, 0),

    (201, 2, 'Ope_Enviar_Comando',                  'Enviar Comando',                         201, 0, 0, 0, 0, 0),
    (202, 2, 'Ope_Enviar_Mensagem',                 'Enviar Mensagem',                        202, 0, 0, 0, 0, 0),
    (203, 2, 'Ope_Solicitar_Posicao',               'Solicitar Posição',                      203, 0, 0, 0, 0, 0),
    (204, 2, 'Ope_Comando_Lote',                    'Comandos em Lote',                       204, 0, 0, 0, 0, 0),
    (205, 2, 'Ope_Gerar_Contra_Senha',              'Gerar Contra-Senha',                     205, 0, 0, 0, 0, 0),
    (206, 2, 'Ope_Ativar_Desativar_Alerta_Veiculo', 'Ativar/Desativar Entradas do Veículo',   206, 0, 0, 0, 0, 0),
    (207, 2, 'Ope_Associar_Motorista',              'Associar Motorista ao Veículo',          207, 0, 0, 1, 0, 0),
    (208, 2, 'Ope_Inserir_Observacao_Veiculo_Grid', 'Inserir Observação no Veículo',          208, 0, 0, 0, 0, 0),
    (209, 2, 'Ope_Solicitar_Revisao',               'Solicitar Revisão',                      209, 0, 0, 1, 0, 0),
    (210, 2, 'Ope_Informar_Manutencao',             'Informar Manutenção',                    210, 0, 0, 0, 0, 0),
    (211, 2, 'Ope_Solicitar_Espelhamento',          'Solicitar Espelhamento',                 211, 0, 0, 1, 0, 0),
    (212, 2, 'Ope_Aceitar_Espelhamento',            'Aceitar/Recusar Espelhamento',           212, 0, 0, 0, 0, 0),
    (213, 2, 'Ope_Encerrar_Espelhamento',           'Encerrar Espelhamento',                  213, 0, 0, 0, 0, 0),
    (214, 2, 'Ope_Trocar_Grupo_Mensagem',           'Trocar Grupo de Mensagens',              214, 0, 0, 1, 0, 0),
    (215, 2, 'Ope_Embarcar_Macros',                 'Embarcar Macros',                        215, 0, 0, 0, 0, 0),
    (216, 2, 'Ope_Embarcar_ListaMotorista',         'Embarcar Lista de Motoristas',           216, 0, 0, 0, 0, 0),
    (217, 2, 'Ope_Embarcar_Itens_PGR',              'Embarcar Itens do PGR',                  217, 0, 0, 0, 0, 0),
    (218, 2, 'Ope_Embarcar_TelemetriaGPS',          'Embarcar Telemetria GPS',                218, 0, 0, 0, 0, 0),
    (219, 2, 'Oper_Cancelr_Monit_Dedic',            'Cancelar Monitoramento Dedicado',        219, 0, 0, 1, 0, 1),
    (220, 2, 'Ope_Exibir_Ponto_Interesse',          'Exibir Pontos de Interesse no Mapa',     220, 0, 1, 1, 0, 0),
    (221, 2, 'Ope_Logoff_Usuario',                  'Encerrar Acesso de Usuários',            221, 0, 0, 1, 0, 0),
    (222, 2, 'Ope_Efetuar_Logoff',                  'Efetuar Logoff',                         222, 0, 0, 0, 0, 0),

    (301, 3, 'Con_Ultima_Posicao',                    'Última Posição dos Veículos',               301, 0, 0, 0, 0, 0),
    (302, 3, 'Con_Sensor_Veiculo',                    'Estado dos Sensores dos Veículos',          302, 0, 0, 0, 0, 0),
    (303, 3, 'Con_Ultima_TelemetriaCAN',              'Última Telemetria CAN',                     303, 0, 0, 0, 0, 0),
    (304, 3, 'Con_Veiculo_Sem_Comunicacao',           'Veículos sem Comunicação',                  304, 0, 0, 0, 0, 0),
    (305, 3, 'Con_Intervalo_Comunicacao_Equipamento', 'Intervalo de Comunicação dos Equipamentos', 305, 0, 0, 0, 0, 0),
    (306, 3, 'Con_Eqpto_Portatil',                    'Equipamentos Portáteis',                    306, 0, 0, 0, 0, 0),
    (307, 3, 'Con_Veiculo_Com_Motorista',             'Veículos com Motorista',                    307, 0, 0, 1, 0, 0),
    (308, 3, 'Con_Veiculo_Sem_Motorista',             'Veículos sem Motorista',                    308, 0, 0, 0, 0, 0),
    (309, 3, 'Con_Veic_Pern_Seg',                     'Veículos em Pernoite Seguro',               309, 0, 0, 0, 0, 0),
    (310, 3, 'Con_Veiculo_Revisao',                   'Veículos em Revisão',                       310, 0, 0, 1, 0, 0),
    (311, 3, 'Con_Veiculo_Manutencao',                'Veículos em Manutenção',                    311, 0, 0, 0, 0, 0),
    (312, 3, 'Con_Comando_Pendente',                  'Comandos Pendentes',                        312, 0, 0, 1, 0, 0),
    (313, 3, 'Con_Mensagem_Pendente',                 'Mensagens Pendentes',                       313, 0, 0, 0, 0, 0),
    (314, 3, 'Con_Solicitacao_Posicao_Pendente',      'Solicitações de Posição Pendentes',         314, 0, 0, 0, 0, 0),
    (315, 3, 'Con_Troca_Grupo_Mensagem_Pendente',     'Trocas de Grupo de Mensagens Pendentes',    315, 0, 0, 0, 0, 0),
    (316, 3, 'Con_Envio_Cerca_Pendente',              'Envios de Cercas Pendentes',                316, 0, 0, 0, 0, 0),
    (317, 3, 'Con_Embarque_Cerca_Lote',               'Embarque de Cercas em Lote',                317, 0, 0, 0, 0, 0),
    (318, 3, 'Con_Embarque_IButton',                  'Embarque de iButtons',                      318, 0, 0, 0, 0, 0),
    (319, 3, 'Con_Espelhamento_Pendente',             'Espelhamentos Pendentes',                   319, 0, 0, 1, 0, 0),
    (320, 3, 'Con_Alerta_Aberto',                     'Alertas em Aberto',                         320, 0, 0, 1, 0, 0),
    (321, 3, 'Con_Mensagem_Nao_Lida',                 'Mensagens não Lidas',                       321, 0, 0, 0, 0, 0),
    (322, 3, 'Con_Chamado_Aberto',                    'Chamados em Aberto',                        322, 0, 0, 0, 0, 0),
    (323, 3, 'Con_Usuario_Online',                    'Usuários Online',                           323, 0, 0, 1, 0, 0),

    (401, 4, 'Rel_Posicao',                        'Histórico de Posições',                  401, 0, 0, 0, 0, 0),
    (402, 4, 'Rel_Sensor',                         'Histórico de Sensores',                  402, 0, 0, 0, 0, 0),
    (403, 4, 'Rel_Comando',                        'Histórico de Comandos',                  403, 0, 0, 0, 0, 0),
    (404, 4, 'Rel_Mensagem',                       'Histórico de Mensagens',                 404, 0, 0, 0, 0, 0),
    (405, 4, 'Rel_Alerta_Gerado',                  'Alertas Gerados',                        405, 0, 0, 1, 0, 0),
    (406, 4, 'Rel_Ocorrencia_Alerta',              'Ocorrências de Alertas',                 406, 0, 0, 0, 0, 0),
    (407, 4, 'Rel_Alerta_Velocidade',              'Alertas de Velocidade',                  407, 0, 0, 0, 0, 0),
    (408, 4, 'Rel_Vel_Max',                        'Velocidade Máxima',                      408, 0, 0, 0, 0, 0),
    (409, 4, 'Rel_Parada',                         'Histórico de Paradas',                   409, 0, 0, 1, 0, 0),
    (410, 4, 'Rel_Utilizacao_Veiculo',             'Utilização de Veículos',                 410, 0, 0, 0, 0, 0),
    (411, 4, 'Rel_Veiculo_Bloqueado',              'Veículos Bloqueados',                    411, 0, 0, 0, 0, 0),
    (412, 4, 'Rel_Eng_Deseng',                     'Engate e Desengate de Carretas',         412, 0, 0, 0, 0, 0),
    (413, 4, 'Rel_Diario_Bordo',                   'Diário de Bordo',                        413, 0, 0, 1, 0, 0),
    (414, 4, 'Rel_Jornada_Diaria',                 'Jornada Diária',                         414, 0, 0, 0, 0, 0),
    (415, 4, 'Rel_Ranking_Motorista',              'Ranking de Motoristas',                  415, 0, 0, 0, 0, 0),
    (416, 4, 'Rel_Ranking_Veiculo',                'Ranking de Veículos',                    416, 0, 0, 0, 0, 0),
    (417, 4, 'Rel_Telemetria',                     'Telemetria',                             417, 0, 0, 1, 0, 0),
    (418, 4, 'Rel_Historico_TelemetriaCAN',        'Histórico de Telemetria CAN',            418, 0, 0, 0, 0, 0),
    (419, 4, 'Rel_Hist_Sensor_Temperatura',        'Histórico de Sensores de Temperatura',   419, 0, 0, 0, 0, 0),
    (420, 4, 'Rel_Cons_Sensores_Temperatura',      'Consolidado de Sensores de Temperatura', 420, 0, 0, 0, 0, 0),
    (421, 4, 'Rel_Observacao_Veiculo',             'Observações dos Veículos',               421, 0, 0, 1, 0, 0),
    (422, 4, 'Rel_Contra_Senha',                   'Contra-Senhas',                          422, 0, 0, 0, 0, 0),
    (423, 4, 'Rel_Espelhamento',                   'Espelhamentos',                          423, 0, 0, 0, 0, 0),
    (424, 4, 'Rel_Troca_Grupo_Mensagem',           'Trocas de Grupo de Mensagens',           424, 0, 0, 0, 0, 0),
    (425, 4, 'Rel_Historico_Relatorios_Agendados', 'Relatórios Agendados',                   425, 0, 0, 1, 0, 0),
    (426, 4, 'Rel_Hist_AcssSist',                  'Acessos ao Sistema',                     426, 0, 0, 0, 0, 0),

    (501, NULL, 'Pop_Ope_Enviar_Comando',                  'Enviar Comando',                 501, 1, 0, 0, 0, 0),
    (502, NULL, 'Pop_Ope_Enviar_Mensagem',                 'Enviar Mensagem',                502, 1, 0, 0, 0, 0),
    (503, NULL, 'Pop_Ope_Solicitar_Posicao',               'Solicitar Posição',              503, 1, 0, 0, 0, 0),
    (504, NULL, 'Pop_Ope_Novo_Alerta',                     'Criar Alerta',                   504, 1, 0, 0, 0, 0),
    (505, NULL, 'Pop_Ope_Inserir_Observacao_Veiculo',      'Inserir Observação',             505, 1, 0, 0, 0, 0),
    (506, NULL, 'Pop_Ope_Inserir_Observacao_Veiculo_Grid', 'Inserir Observação no Grid',     506, 1, 0, 0, 0, 0),
    (507, NULL, 'Pop_Ope_Copiar_Coordenada',               'Copiar Coordenadas',             507, 1, 0, 1, 0, 0),
    (508, NULL, 'Pop_Ope_Copiar_Endereco',                 'Copiar Endereço',                508, 1, 0, 0, 0, 0),
    (509, NULL, 'Pop_Con_Sensor_Veiculo',                  'Estado dos Sensores',            509, 1, 0, 1, 0, 0),
    (510, NULL, 'Pop_Con_Alerta_Aberto',                   'Alertas em Aberto',              510, 1, 0, 0, 0, 0),
    (511, NULL, 'Pop_Con_Alerta_Concluido',                'Alertas Concluídos',             511, 1, 0, 0, 0, 0),
    (512, NULL, 'Pop_Con_Mensagem_Nao_Lida',               'Mensagens não Lidas',            512, 1, 0, 0, 0, 0),
    (513, NULL, 'Pop_Con_Contato_Veiculo',                 'Contatos do Veículo',            513, 1, 0, 0, 0, 0),
    (514, NULL, 'Pop_Con_TrocaComunic',                    'Troca de Comunicação',           514, 1, 0, 0, 0, 0),
    (515, NULL, 'Pop_Rel_Posicao',                         'Histórico de Posições',          515, 1, 0, 1, 0, 0),
    (516, NULL, 'Pop_Rel_Sensor',                          'Histórico de Sensores',          516, 1, 0, 0, 0, 0),
    (517, NULL, 'Pop_Rel_Comando',                         'Histórico de Comandos',          517, 1, 0, 0, 0, 0),
    (518, NULL, 'Pop_Rel_Mensagem',                        'Histórico de Mensagens',         518, 1, 0, 0, 0, 0),
    (519, NULL, 'Pop_Rel_Historico_Obs_Veiculo',           'Histórico de Observações',       519, 1, 0, 0, 0, 0);

-- The common user's permissions: every item open to non-administrators, except the risk-manager side
INSERT INTO tbUsuarioMenuSistema (idUsuario, idMenuSistema)
SELECT 3, idMenuSistema FROM tbMenuSistema
WHERE FlagAdministrador = 0 AND FlagUsuarioInterno = 0 AND (idPai IS NOT NULL OR FlagSubMenu = 1)
  AND KeyName NOT IN ('Cad_Gerenciadora_Risco', 'Cad_Associacao_Veiculo', 'Cad_Ace_Esp_Automatico', 'Ope_Aceitar_Espelhamento', 'Ope_Encerrar_Espelhamento');

-- ---------------------------------------------------------------------------------------------
-- Preferences (main grid layout empty until the program saves one)
-- ---------------------------------------------------------------------------------------------
INSERT INTO tbPreferenciaUsuario (idUsuario, idModuloSistema, NomeTela, Layout, FlagAtualizacaoAutomatica, FlagLembreteAlerta, FlagLembreteMensagem,
                                  FlagTocarSons, RaioPOI, CategoriaPOI, TempoAtualizacaoAutomatica, FlagAtualizaAlerta, FlagAtualizaMensagem) VALUES
    (1, 20150325164100, '', NULL, 1, 1, 1, 0, 5000, 'TODOS', 60000, 1, 1),
    (2, 20150325164100, '', NULL, 1, 1, 1, 0, 5000, 'TODOS', 60000, 1, 1),
    (3, 20150325164100, '', NULL, 1, 1, 1, 0, 0,    'TODOS', 60000, 1, 1);
