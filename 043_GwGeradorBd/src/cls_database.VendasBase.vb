' Builds and runs the schema statements for a few sales-related MySQL tables, with one public
' method per table in this part of the class. Most methods follow one pattern. They set
' _statusTexto to name the table, then append the strings returned by
' utilitarios.CriaQueryProcedure onto the shared superQuery field: a table-level entry first, then
' one entry per column, then any indexes. They send the whole batch in a single
' RealizaConecaoMysqlDataTable call against evrafen with localConexao and _idLojaBd, and then
' clear superQuery. gw_cardapio_digital_destaque and GwVendasCamposBase assign superQuery
' outright, while the other methods append and so expect the field to be empty on entry; every
' method clears it on exit. GwVendasCamposBase writes a full CREATE TABLE statement by hand for a
' table name the caller supplies, and every method runs under On Error Resume Next, so no error
' reaches the caller.
Imports CytaRio
Imports GwEnum.Enuns

Partial Public Class cls_database

    ''' <summary>
    ''' Queues one table-level entry, 24 column entries and 6 index entries for
    ''' gw_cardapio_digital_destaque, 31 appended strings in all, and sends them as one batch. A new
    ''' column belongs among the column calls, ahead of the index block, to keep every column entry
    ''' before the index entries.
    ''' </summary>
    Public Sub gw_cardapio_digital_destaque()
        ' Resume Next covers the whole method: if a CriaQueryProcedure call throws, that append is
        ' skipped and the batch goes out without the entry, and the superQuery reset at the end
        ' still runs.
        On Error Resume Next
        Dim erro = False
        ' This one name feeds the status text and every queued entry, so changing it here
        ' retargets all of them together.
        Dim tabela As String = "gw_cardapio_digital_destaque"

        ' Set before any work, so while the batch runs the text reads "Tabela
        ' gw_cardapio_digital_destaque..."; nothing resets it afterwards, so it still names this
        ' table after the method returns.
        _statusTexto = "Tabela " & tabela & "..."


        ' Plain assignment, unlike the appends that follow, so whatever superQuery held on entry
        ' is dropped and the batch starts with this entry. The column name is empty because, with
        ' the procedureTabel kind, the entry concerns the table as a whole.
        superQuery = utilitarios.CriaQueryProcedure(tabela, "",
                                                    TipoCampoTabela.procedureTabel, 0, "", False)

        ' Each call from here adds one column entry: table name, column name, a TipoCampoTabela
        ' kind, a number that matches the column width where one is given (100 or 200 for text, 20
        ' for bigint), a default, and False.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja",
                                                     TipoCampoTabela.campoInteiro, 0, "", False)

        ' razao and fantasia both use campoTexto with 100, the same width the hand-written layout
        ' in GwVendasCamposBase gives its razao and fantasia columns.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "razao",
                                                     TipoCampoTabela.campoTexto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "fantasia",
                                                     TipoCampoTabela.campoTexto, 100, "", False)
        ' codigo_operador pairs with nome_operador, as codigo_operador_exclusao pairs with
        ' nome_operador_exclusao further down; both code columns use campoBigint with 20.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador",
                                                     TipoCampoTabela.campoBigint, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador",
                                                     TipoCampoTabela.campoTexto, 100, "", False)
        ' Date-time columns pass 0 and an empty default, as datahora_exclusao does below.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora_cadastro",
                                                     TipoCampoTabela.campoDatahora, 0, "", False)
        ' tipo is the one campoTexto column in this method given 0 rather than a width; what 0
        ' yields for text is decided inside CriaQueryProcedure.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "tipo",
                                                      TipoCampoTabela.campoTexto, 0, "", False)
        ' The two URL columns and their _source companions use 200, twice the width of the other
        ' text columns in this method.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "media_url",
                                                      TipoCampoTabela.campoTexto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "media_url_source",
                                                      TipoCampoTabela.campoTexto, 200, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "thumbnail_url",
                                                      TipoCampoTabela.campoTexto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "thumbnail_url_source",
                                                      TipoCampoTabela.campoTexto, 200, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "titulo",
                                                      TipoCampoTabela.campoTexto, 100, "", False)
        ' descricao_destaque is the only campoTextoGrande column here, and it also gets an entry
        ' in the index block.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "descricao_destaque",
                                                      TipoCampoTabela.campoTextoGrande, 0, "", False)
        ' duracao is the only campoInteiroSmall column in this method.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "duracao",
                                                      TipoCampoTabela.campoInteiroSmall, 0, "", False)
        ' codigo_produto pairs with descricao_produto two entries down and also gets an index
        ' entry.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_produto",
                                                     TipoCampoTabela.campoInteiro, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "descricao_produto",
                                                      TipoCampoTabela.campoTexto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "ordenacao",
                                                     TipoCampoTabela.campoBigint, 0, "", False)
        ' ativo, excluido and pendente_exportacao are queued identically: campoInteiro, 1, and the
        ' number 0 rather than an empty string as the default, so the fifth parameter accepts
        ' either form.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "ativo",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "excluido",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        ' datahora_exclusao, codigo_operador_exclusao and nome_operador_exclusao mirror
        ' datahora_cadastro, codigo_operador and nome_operador with the same kinds and widths.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora_exclusao",
                                                     TipoCampoTabela.campoDatahora, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador_exclusao",
                                                     TipoCampoTabela.campoBigint, 20, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador_exclusao",
                                                     TipoCampoTabela.campoTexto, 100, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "setor_cardapio",
                                                      TipoCampoTabela.campoTexto, 100, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "pendente_exportacao",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        ''''''''''''''''''' indexes

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja",
                                                     TipoCampoTabela.campoIndex, 0, "", False)

        ' Each index entry names one column already queued above, using campoIndex, 0 and an empty
        ' default; the flag columns ativo and excluido both get one.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "ativo",
                                                     TipoCampoTabela.campoIndex, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "excluido",
                                                     TipoCampoTabela.campoIndex, 0, "", False)


        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_produto",
                                                     TipoCampoTabela.campoIndex, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "titulo",
                                                     TipoCampoTabela.campoIndex, 0, "", False)

        ' This is the last index entry; the whole accumulated string goes out in the call that
        ' follows, so anything appended before it is sent together.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "descricao_destaque",
                                                     TipoCampoTabela.campoIndex, 0, "", False)
        ' One round trip runs everything queued for this table, against the evrafen database. If
        ' the call fails, Resume Next goes on to the next line, so the failure goes unreported.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        ' Clearing here lets the next method that appends with &= start from an empty batch;
        ' Resume Next means this line runs even when the call above failed.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Queues a table-level entry and one flag column, agrupado_recebimento, and sends both in one
    ''' call.
    ''' </summary>
    Public Sub gw_cartaoagrupado()
        ' As in the method above, a failing step is passed over and the method returns normally.
        On Error Resume Next
        Dim erro = False
        Dim tabela As String = "gw_cartaoagrupado"

        ' The status reads "Tabela gw_cartaoagrupado..." while this runs.
        _statusTexto = "Tabela " & tabela & "..."

        ' Appends rather than assigns, so this entry lands behind anything superQuery still holds;
        ' the other methods clear it on exit, which keeps it empty here. The call passes only
        ' three arguments with kind TABELA, so it relies on CriaQueryProcedure accepting that
        ' shorter form.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.TABELA)
        ' Flag column queued as in the other methods: campoInteiro, 1, and default 0.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "agrupado_recebimento",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        ' One call sends the two entries; no result from RealizaConecaoMysqlDataTable is read.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Same shape as gw_cartaoagrupado, with the same agrupado_recebimento column plus
    ''' desagrupado_recebimento and exportado, all three queued as integer flags with 1 and default
    ''' 0.
    ''' </summary>
    Public Sub gw_cartaoagrupado_historico()
        On Error Resume Next
        Dim erro = False
        Dim tabela As String = "gw_cartaoagrupado_historico"

        _statusTexto = "Tabela " & tabela & "..."

        ' Like its sibling, this uses TABELA with three arguments, whereas
        ' gw_cardapio_digital_destaque uses procedureTabel with six.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "agrupado_recebimento",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "desagrupado_recebimento",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        superQuery &= utilitarios.CriaQueryProcedure(tabela, "exportado",
                                                     TipoCampoTabela.campoInteiro, 1, 0, False)

        ' The table entry and three flag entries go out in one call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The table name appears three times as a literal rather than through a local, so renaming the
    ''' table means editing all three.
    ''' </summary>
    Public Sub gw_config_delivery_area()
        On Error Resume Next
        Dim erro = False

        ' Unlike the other methods, this text has no "Tabela " prefix, so it reads
        ' "gw_config_delivery_area...".
        _statusTexto = "gw_config_delivery_area..."

        ' Uses procedureTabel with six arguments like gw_cardapio_digital_destaque, but appends
        ' with &= where that method assigns, so it depends on superQuery being empty on entry.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_area", "",
                                                     TipoCampoTabela.procedureTabel, 0, "", False)

        ' mapa_zona is the only column entry, campoTexto with 100.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_area", "mapa_zona",
                                                     TipoCampoTabela.campoTexto, 100, "", False)

        ' The table entry and the one column entry go out together in this call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Creates a sales table with a fixed column layout under any name the caller passes.
    ''' nomeTabela is concatenated as written after "evrafen.", so it must be a bare MySQL table
    ''' name, with no schema, quotes or spaces.
    ''' </summary>
    Public Sub GwVendasCamposBase(nomeTabela As String)
        ' Resume Next covers the build and the call. A Nothing nomeTabela concatenates as empty,
        ' giving "evrafen. (", and for "gw_vendas" the text starts "CREATE TABLE IF NOT exists
        ' evrafen.gw_vendas (". IF NOT EXISTS leaves a table already present untouched, so a
        ' column added to this layout reaches only tables created afterwards. Apart from the
        ' auto-increment id, every column is NOT NULL with a default, so an INSERT may name only
        ' the columns it sets. The motivo_exclusao key indexes only the first 333 of its 500
        ' characters.
        On Error Resume Next
        'tabela de vendas - base
        superQuery = "CREATE TABLE IF NOT exists evrafen." & nomeTabela & " (
                                  `id` bigint(20) NOT NULL AUTO_INCREMENT,
                                  `idloja` int(11) NOT NULL DEFAULT '0',
                                  `fantasia` varchar(100) NOT NULL DEFAULT '',
                                  `razao` varchar(100) NOT NULL DEFAULT '',
                                  `codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `codigo_atendente` bigint(20) NOT NULL DEFAULT '0',
                                  `nome_atendente` varchar(100) NOT NULL DEFAULT '',
                                  `codigo_gerente` bigint(20) NOT NULL DEFAULT '0',
                                  `nome_gerente` varchar(100) NOT NULL DEFAULT '',
                                  `setor_lancamento` varchar(100) NOT NULL DEFAULT '',
                                  `modulo` varchar(100) NOT NULL DEFAULT '',
                                  `periodo` varchar(100) NOT NULL DEFAULT '',
                                  `baixa` int(1) NOT NULL DEFAULT '0',
                                  `pedido_finalizado` int(1) NOT NULL DEFAULT '0',
                                  `numero_caixa` bigint(20) NOT NULL DEFAULT '0',
                                  `numero_pedido` bigint(20) NOT NULL DEFAULT '0',
                                  `numero_abertura_caixa` bigint(20) NOT NULL DEFAULT '0',
                                  `numero_cupom_baixa` bigint(20) NOT NULL DEFAULT '0',
                                  `numero_item` int(11) NOT NULL DEFAULT '0',
                                  `numero_terminal_lancamento` int(11) NOT NULL DEFAULT '0',
                                  `excluido` int(1) NOT NULL DEFAULT '0',
                                  `numero_mesa` bigint(20) NOT NULL DEFAULT '0',
                                  `senha_pedido` bigint(20) NOT NULL DEFAULT '0',
                                  `datahora_pedido` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `datahora_base_abertura` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `data_base_abertura` date NOT NULL DEFAULT '2011-01-01',
                                  `datahora_exclusao` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `motivo_exclusao` varchar(500) NOT NULL DEFAULT '',
                                  `codigo_produto` bigint(20) NOT NULL DEFAULT '0',
                                  `descricao_produto` varchar(100) NOT NULL DEFAULT '',
                                  `observacao_pedido` varchar(500) NOT NULL DEFAULT '',
                                  `grupo` varchar(100) NOT NULL DEFAULT '',
                                  `subgrupo` varchar(100) NOT NULL DEFAULT '',
                                  `unidade_venda` varchar(100) NOT NULL DEFAULT '',
                                  `unidade_compra` varchar(100) NOT NULL DEFAULT '',
                                  `plano1` varchar(100) NOT NULL DEFAULT '',
                                  `plano2` varchar(100) NOT NULL DEFAULT '',
                                  `plano3` varchar(100) NOT NULL DEFAULT '',
                                  `plano4` varchar(100) NOT NULL DEFAULT '',
                                  `plano1_compra` varchar(100) NOT NULL DEFAULT '',
                                  `plano2_compra` varchar(100) NOT NULL DEFAULT '',
                                  `plano3_compra` varchar(100) NOT NULL DEFAULT '',
                                  `plano4_compra` varchar(100) NOT NULL DEFAULT '',
                                  `local_impressao` varchar(100) NOT NULL DEFAULT '',
                                  `ecf_tributo` varchar(100) NOT NULL DEFAULT '',
                                  `ecf_aliquota` double NOT NULL DEFAULT '0',
                                  `ecf_iat` varchar(100) NOT NULL DEFAULT '',
                                  `ecf_iptt` varchar(100) NOT NULL DEFAULT '',
                                  `grupo_fiscal` varchar(100) NOT NULL DEFAULT '',
                                  `cfop` varchar(100) NOT NULL DEFAULT '',
                                  `origem_mercadoria` varchar(500) NOT NULL DEFAULT '',
                                  `codigo_ncm` varchar(100) NOT NULL DEFAULT '',
                                  `codigo_cest` varchar(100) NOT NULL DEFAULT '',
                                  `texto_fiscal` varchar(100) NOT NULL DEFAULT '',
                                  `emissor_fiscal` varchar(100) NOT NULL DEFAULT '',
                                  `emissor_numero_doc` varchar(100) NOT NULL DEFAULT '',
                                  `emissor_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `emissor_data_base` datetime NOT NULL DEFAULT '2011-01-01 00:00:00',
                                  `valor_unitario` double NOT NULL DEFAULT '0',
                                  `quantidade` double NOT NULL DEFAULT '0',
                                  `subtotal` double NOT NULL DEFAULT '0',
                                  `desconto` double NOT NULL DEFAULT '0',
                                  `acrescimo` double NOT NULL DEFAULT '0',
                                  `total` double NOT NULL DEFAULT '0',
                                  `desconto_automatico` double NOT NULL DEFAULT '0',
                                  `acrescimo_automatico` double NOT NULL DEFAULT '0',
                                  `servico` double NOT NULL DEFAULT '0',
                                  `total_com_servico` double NOT NULL DEFAULT '0',
                                  `obrigatorio_id` bigint(20) NOT NULL DEFAULT '0',
                                  `adicionais_id` bigint(20) NOT NULL DEFAULT '0',
                                  `quantidade_texto` varchar(100) NOT NULL DEFAULT '',
                                  `montagem_id` bigint(20) NOT NULL DEFAULT '0',
                                  `tipo_produto` varchar(100) NOT NULL DEFAULT '',
                                  `principal_id` bigint(20) NOT NULL DEFAULT '0',
                                  `titulo_especial` varchar(100) NOT NULL DEFAULT '',
                                  `numero_pessoas` bigint(20) NOT NULL DEFAULT '0',
                                  `espera` int(1) NOT NULL DEFAULT '0',
                                  `espera_identificacao` varchar(100) NOT NULL DEFAULT '',
                                  `espera_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `espera_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `espera_nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `codigo_cliente` bigint(20) NOT NULL DEFAULT '0',
                                  `nome_cliente` varchar(100) NOT NULL DEFAULT '',
                                  `sobrenome_cliente` varchar(100) NOT NULL DEFAULT '',
                                  `nome_completo_cliente` varchar(100) NOT NULL DEFAULT '',
                                  `endereco` varchar(100) NOT NULL DEFAULT '',
                                  `endereco_numero` varchar(100) NOT NULL DEFAULT '',
                                  `bairro` varchar(100) NOT NULL DEFAULT '',
                                  `cidade` varchar(100) NOT NULL DEFAULT '',
                                  `obs_endereco` varchar(200) NOT NULL DEFAULT '',
                                  `ddd` varchar(100) NOT NULL DEFAULT '',
                                  `telefone` varchar(100) NOT NULL DEFAULT '',
                                  `cpf_cnpj` varchar(100) NOT NULL DEFAULT '',
                                  `mesa` bigint(20) NOT NULL DEFAULT '0',
                                  `posicao` bigint(20) NOT NULL DEFAULT '0',
                                  `custo` double NOT NULL DEFAULT '0',
                                  `lucro_prejuizo` double NOT NULL DEFAULT '0',
                                  `setor_impressao` varchar(100) NOT NULL DEFAULT '',
                                  `impressao` int(1) NOT NULL DEFAULT '0',
                                  `impressao_log` varchar(200) NOT NULL DEFAULT '',
                                  `servico_percentual` double NOT NULL DEFAULT '0',
                                  `impressao_qtd` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_fracionado` int(1) NOT NULL DEFAULT '0',
                                  `desconto_manual` double NOT NULL DEFAULT '0',
                                  `desconto_tipo` varchar(100) NOT NULL DEFAULT '',
                                  `desconto_valor_digitado` double NOT NULL DEFAULT '0',
                                  `desconto_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `desconto_nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `desconto_codigo_gerente` bigint(20) NOT NULL DEFAULT '0',
                                  `desconto_id_cadastro` bigint(20) NOT NULL DEFAULT '0',
                                  `desconto_acrescimo` varchar(100) NOT NULL DEFAULT '',
                                  `desconto_nome_gerente` varchar(100) NOT NULL DEFAULT '',
                                  `desconto_grupo` varchar(100) NOT NULL DEFAULT '',
                                  `desconto_motivo` varchar(500) NOT NULL DEFAULT '',
                                  `desconto_data_base` date NOT NULL DEFAULT '2011-01-01',
                                  `desconto_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `fechada` int(1) NOT NULL DEFAULT '0',
                                  `fechada_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `fechada_operador` varchar(100) NOT NULL DEFAULT '',
                                  `sms_enviado` int(1) NOT NULL DEFAULT '0',
                                  `sms_enviado_data` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `sms_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `sms_nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `sms_qtd_envio` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_tempo_preparo` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_tempo_realizado` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_tempo_realizado_texto` varchar(100) NOT NULL DEFAULT '',
                                  `fechada_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `sem_servico` int(1) NOT NULL DEFAULT '0',
                                  `servico_esperado` double NOT NULL DEFAULT '0',
                                  `produto_transferido` int(1) NOT NULL DEFAULT '0',
                                  `produto_transferido_numero` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_transferido_origem` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_transferido_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `produto_transferido_nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `produto_transferido_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `bloqueio` int(1) NOT NULL DEFAULT '0',
                                  `bloqueio_datahora` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `bloqueio_codigo_operador` bigint(20) NOT NULL DEFAULT '0',
                                  `bloqueio_nome_operador` varchar(100) NOT NULL DEFAULT '',
                                  `cliente_identificacao` varchar(100) NOT NULL DEFAULT '',
                                  `cliente_identificacao_dependente` varchar(100) NOT NULL DEFAULT '',
                                  `sequencia` bigint(20) NOT NULL DEFAULT '0',
                                  `numero_controle_delivery` bigint(20) NOT NULL DEFAULT '0',
                                  `complemento_endereco` varchar(150) NOT NULL DEFAULT '',
                                  `cliente_latitude` varchar(100) NOT NULL DEFAULT '',
                                  `cliente_longitude` varchar(100) NOT NULL DEFAULT '',
                                  `cliente_distancia` double NOT NULL DEFAULT '0',
                                  `tempo_entrega` int(5) NOT NULL DEFAULT '0',
                                  `previsao_entrega` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `retirada_balcao` int(1) NOT NULL DEFAULT '0',
                                  `delivery_expedido` int(1) NOT NULL DEFAULT '0',
                                  `delivery_codigo_entregador` bigint(20) NOT NULL DEFAULT '0',
                                  `delivery_nome_entregador` varchar(100) NOT NULL DEFAULT '',
                                  `delivery_data_saida` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `delivery_data_chegada` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  `delivery_tempo_entrega` varchar(100) NOT NULL DEFAULT '',
                                  `cep` varchar(100) NOT NULL DEFAULT '',
                                  `uf` varchar(100) NOT NULL DEFAULT '',
                                  `integracao_idloja` bigint(20) NOT NULL DEFAULT '0',
                                  `integracao_fantasia` varchar(100) NOT NULL DEFAULT '',
                                  `integracao_razao` varchar(100) NOT NULL DEFAULT '',
                                  `integracao_guid` varchar(100) NOT NULL DEFAULT '',
                                  `importado` int(1) NOT NULL DEFAULT '0',
                                  `importado_data` datetime NOT NULL DEFAULT '2011-01-01 01:01:01',
                                  PRIMARY KEY (`id`),
                                  KEY `idloja` (`idloja`),
                                  KEY `codigo_operador` (`codigo_operador`),
                                  KEY `codigo_atendente` (`codigo_atendente`),
                                  KEY `codigo_gerente` (`codigo_gerente`),
                                  KEY `modulo` (`modulo`),
                                  KEY `baixa` (`baixa`),
                                  KEY `pedido_finalizado` (`pedido_finalizado`),
                                  KEY `numero_caixa` (`numero_caixa`),
                                  KEY `numero_pedido` (`numero_pedido`),
                                  KEY `numero_abertura_caixa` (`numero_abertura_caixa`),
                                  KEY `numero_mesa` (`numero_mesa`),
                                  KEY `data_base_abertura` (`data_base_abertura`),
                                  KEY `codigo_produto` (`codigo_produto`),
                                  KEY `local_impressao` (`local_impressao`),
                                  KEY `numero_terminal_lancamento` (`numero_terminal_lancamento`),
                                  KEY `obrigatorio_id` (`obrigatorio_id`),
                                  KEY `adicionais_id` (`adicionais_id`),
                                  KEY `montagem_id` (`montagem_id`),
                                  KEY `tipo_produto` (`tipo_produto`),
                                  KEY `principal_id` (`principal_id`),
                                  KEY `total_com_servico` (`total_com_servico`),
                                  KEY `numero_pessoas` (`numero_pessoas`),
                                  KEY `excluido` (`excluido`),
                                  KEY `espera` (`espera`),
                                  KEY `espera_identificacao` (`espera_identificacao`),
                                  KEY `codigo_cliente` (`codigo_cliente`),
                                  KEY `nome_completo_cliente` (`nome_completo_cliente`),
                                  KEY `telefone` (`telefone`),
                                  KEY `mesa` (`mesa`),
                                  KEY `posicao` (`posicao`),
                                  KEY `custo` (`custo`),
                                  KEY `lucro_prejuizo` (`lucro_prejuizo`),
                                  KEY `impressao` (`impressao`),
                                  KEY `impressao_qtd` (`impressao_qtd`),
                                  KEY `datahora_pedido` (`datahora_pedido`),
                                  KEY `emissor_data_base` (`emissor_data_base`),
                                  KEY `produto_fracionado` (`produto_fracionado`),
                                  KEY `motivo_exclusao` (`motivo_exclusao`(333)),
                                  KEY `desconto_manual` (`desconto_manual`),
                                  KEY `desconto_data_base` (`desconto_data_base`),
                                  KEY `desconto_datahora` (`desconto_datahora`),
                                  KEY `senha_pedido` (`senha_pedido`),
                                  KEY `bloqueio` (`bloqueio`),
                                  KEY `sequencia` (`sequencia`),
                                  KEY `numero_controle_delivery` (`numero_controle_delivery`),
                                  KEY `delivery_expedido` (`delivery_expedido`),
                                  KEY `integracao_idloja` (`integracao_idloja`),
                                  KEY `integracao_guid` (`integracao_guid`),
                                  KEY `importado` (`importado`));"

        ' The single CREATE statement goes in one call. A failure here is skipped by Resume Next,
        ' so the caller cannot tell whether the table exists afterwards. The layout is wider than an InnoDB
        ' row in strict mode allows: the table gets the engine that the other tables get (MyISAM, or InnoDB
        ' without the strict row-size check on a provider's server), not the server's default.
        utilitarios.RealizaConecaoMysqlDataTable(If(utilitarios.EngineBD = "INNODB", "SET SESSION innodb_strict_mode=0;", "SET SESSION default_storage_engine=MyISAM;") & superQuery, localConexao, _idLojaBd, "evrafen")
        ' superQuery was assigned above rather than appended, so anything queued before this
        ' method was dropped; clearing it here leaves the field empty for the next method that
        ' appends.
        superQuery = ""
    End Sub
End Class
