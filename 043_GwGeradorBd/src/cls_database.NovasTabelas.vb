' Applies table, column and index definitions to the local MySQL database by running one routine
' per table in a fixed order. NovasTabelasCampos drives the whole pass. It holds delegates to the
' table routines and raises AtualizaStatus before each one so a listener can show progress. It
' then invokes them one at a time on the calling thread. Each table routine shown here appends the
' text returned by utilitarios.CriaQueryProcedure to the shared superQuery field, executes that
' batch, and then clears superQuery, so the routines depend on that field being empty between
' calls.
Imports CytaRio
Imports Ionic.Zip
Imports MySql.Data.MySqlClient
Imports GwCadastro
Imports GwEnum

Partial Public Class cls_database


    ''' <summary>
    ''' Runs every table routine in listaFuncoes and reports progress through AtualizaStatus using
    ''' two numbers: the total routine count and how many have finished.
    ''' </summary>
    Public Sub NovasTabelasCampos()
        Try

            ' The order of this list is the order of execution: a routine runs only if it is
            ' listed here, and it runs once per call for each time it appears. A new table routine
            ' has to be added here to take part in the pass.
            Dim listaFuncoes As List(Of funcao) = New List(Of funcao) From {
                New funcao(AddressOf gw_abertura_caixa),
                New funcao(AddressOf gw_aspnet_sessao),
                New funcao(AddressOf gw_android_msg),
                New funcao(AddressOf gw_android_aut),
                New funcao(AddressOf gw_android_aut_excluidos),
                New funcao(AddressOf gw_auto_atendimento_senha),
                New funcao(AddressOf gw_banco),
                New funcao(AddressOf gw_balcao_temp),
                New funcao(AddressOf GwConfigKmDelivery),
                New funcao(AddressOf CreateCepTable),
                New funcao(AddressOf gw_config_impressor),
                New funcao(AddressOf gw_config_impressor_comanda),
                New funcao(AddressOf gw_config_impressor_terminal),
                New funcao(AddressOf gw_cadastro_onde_conheceu),
                New funcao(AddressOf gw_cadastro_tabela_hora),
                New funcao(AddressOf gw_cadastro_sexo),
                New funcao(AddressOf gw_config_delivery_area),
                New funcao(AddressOf mirevel),
                New funcao(AddressOf mirevel_app),
                New funcao(AddressOf gw_caixa_detalha),
                New funcao(AddressOf gw_cardapio_digital),
                New funcao(AddressOf gw_cardapio_digital_config),
                New funcao(AddressOf gw_cardapio_digital_destaque),
                New funcao(AddressOf gw_cartaoagrupado),
                New funcao(AddressOf gw_cartaoagrupado_historico),
                New funcao(AddressOf GwContabilidade),
                New funcao(AddressOf GwComprasProdutosNota),
                New funcao(AddressOf MireVelBoqueta),
                New funcao(AddressOf gw_clientes_licenca),
                New funcao(AddressOf gw_clientes),
                New funcao(AddressOf MireVelFintech),
                New funcao(AddressOf gw_combo),
                New funcao(AddressOf gw_cadobs),
                New funcao(AddressOf gw_cadobs_item),
                New funcao(AddressOf gw_caddesconto),
                New funcao(AddressOf gw_caddesconto_subgrupo),
                New funcao(AddressOf gw_contatos_gerais),
                New funcao(AddressOf gw_clientes_endereco),
                New funcao(AddressOf gw_clientes_maladireta_filtro),
                New funcao(AddressOf gw_config_cx),
                New funcao(AddressOf gw_config_cx_kds_setores),
                New funcao(AddressOf gw_config_balanca),
                New funcao(AddressOf gw_cadastro_franquias),
                New funcao(AddressOf gw_compras_entrada),
                New funcao(AddressOf gw_dashboard_vendas_mes),
                New funcao(AddressOf gw_dashboard_vendas_dia),
                New funcao(AddressOf gw_dashboard_vendas_setor),
                New funcao(AddressOf gw_dashboard_vendas_atendente),
                New funcao(AddressOf gw_dashboard_vendas_modulo),
                New funcao(AddressOf gw_divisao_cupom),
                New funcao(AddressOf gw_dia_vencimento_historico),
                New funcao(AddressOf gw_estoque_unidade),
                New funcao(AddressOf gw_estoque_perdas),
                New funcao(AddressOf gw_exportacao_solicitacao),
                New funcao(AddressOf gw_estoque_fichatecnica),
                New funcao(AddressOf gw_estacionamento),
                New funcao(AddressOf gw_estacionamento_convenios),
                New funcao(AddressOf gw_estacionamento_log),
                New funcao(AddressOf gw_empresasatende),
                New funcao(AddressOf gw_email_configuracao),
                New funcao(AddressOf gw_fidelidade),
                New funcao(AddressOf gw_fiscal),
                New funcao(AddressOf gw_financeiro_igpm),
                New funcao(AddressOf gw_financeiro_bloqueio),
                New funcao(AddressOf gw_financeiro_preconciliacao),
                New funcao(AddressOf gw_financeiro_contas),
                New funcao(AddressOf gw_financeiro_comissao),
                New funcao(AddressOf gw_financeiro_livrocaixa),
                New funcao(AddressOf gw_financeiro_numero_lote),
                New funcao(AddressOf gw_financeiro_ofx),
                New funcao(AddressOf gw_financeiro_dre_config),
                New funcao(AddressOf gw_financeiro_conciliacao),
                New funcao(AddressOf gw_financeiro_dre_config_planos),
                New funcao(AddressOf gw_financeiro_loggw),
                New funcao(AddressOf gw_financeiro_cobranca_config),
                New funcao(AddressOf gw_financeiro_simulador),
                New funcao(AddressOf gw_formas_recebimento_ifood),
                New funcao(AddressOf gw_fornecedores),
                New funcao(AddressOf gw_formas_recebimento),
                New funcao(AddressOf GwGerenteVirtualTelefone),
                New funcao(AddressOf GwGrupoSubGrupo),
                New funcao(AddressOf GwGrupoSubGrupoOrdenacao),
                New funcao(AddressOf gw_historico_estoque),
                New funcao(AddressOf GwImpressor),
                New funcao(AddressOf GwImpostoCest),
                New funcao(AddressOf gw_impressao),
                New funcao(AddressOf GwImpostoNcm),
                New funcao(AddressOf GwImpostoCfop),
                New funcao(AddressOf GwImpressorOcorrencia),
                New funcao(AddressOf GwIntegracaoErro),
                New funcao(AddressOf GwIfoodNegociacao),
                New funcao(AddressOf GwKdsPedido),
                New funcao(AddressOf GwKdsProdutos),
                New funcao(AddressOf GwLicencaControle),
                New funcao(AddressOf GwLiveEmpresas),
                New funcao(AddressOf gw_lojas_selecao),
                New funcao(AddressOf GwMobileEmpresas),
                New funcao(AddressOf GwMobileTransacaoCartao),
                New funcao(AddressOf gw_mobile_clientes_endereco),
                New funcao(AddressOf gw_mobile_empresas),
                New funcao(AddressOf gw_mobile_empresas_config),
                New funcao(AddressOf gw_mobile_clientes),
                New funcao(AddressOf gw_mobile_qrcode),
                New funcao(AddressOf gw_mesa_restricao),
                New funcao(AddressOf gw_market_place_token),
                New funcao(AddressOf gw_mobile_clientes_carteira),
                New funcao(AddressOf gw_mobile_lojas_split),
                New funcao(AddressOf gw_mobile_transacao_log),
                New funcao(AddressOf gw_motivo_cancelamento_prod),
                New funcao(AddressOf GwNFCeEmissao),
                New funcao(AddressOf GwNumeroPedidoCentral),
                New funcao(AddressOf GwNaturezaOperacao),
                New funcao(AddressOf CreateNfeNsuTable),
                New funcao(AddressOf gw_nfe_nsu_horario),
                New funcao(AddressOf gw_nfe_emitidas_contra),
                New funcao(AddressOf gw_nfe_lote),
                New funcao(AddressOf gw_nfe_lote_sequencia),
                New funcao(AddressOf CreateNfeCceTable),
                New funcao(AddressOf gw_nfe_configuracao),
                New funcao(AddressOf gw_nfce_numero),
                New funcao(AddressOf gw_nota_numero_sessao),
                New funcao(AddressOf gw_nota_configuracao),
                New funcao(AddressOf gw_nota_cofins),
                New funcao(AddressOf gw_nota_evento),
                New funcao(AddressOf gw_nota_icms),
                New funcao(AddressOf gw_nota_icms_inter),
                New funcao(AddressOf gw_nota_identificacao),
                New funcao(AddressOf gw_nota_ipi),
                New funcao(AddressOf gw_nota_pis),
                New funcao(AddressOf gw_nfe_download),
                New funcao(AddressOf gw_nfse_notas),
                New funcao(AddressOf gw_nfse_serie),
                New funcao(AddressOf gw_nfse_lote),
                New funcao(AddressOf gw_nfse_numero_controle),
                New funcao(AddressOf gw_nfse_notas_manutencao),
                New funcao(AddressOf gw_nfse_numero),
                New funcao(AddressOf GwPerfil),
                New funcao(AddressOf gw_produto),
                New funcao(AddressOf GwPendurasGruposEmpresas),
                New funcao(AddressOf GwPendura),
                New funcao(AddressOf GwProdutoFast),
                New funcao(AddressOf gw_planoreceita),
                New funcao(AddressOf gw_planodespesa),
                New funcao(AddressOf gw_preconciliacao),
                New funcao(AddressOf GwPagamentosCaixa),
                New funcao(AddressOf gw_produto_selecao_app),
                New funcao(AddressOf gw_produto_adicionais),
                New funcao(AddressOf gw_produto_pizza_subgrupo),
                New funcao(AddressOf gw_produto_adicionais_ecommerce),
                New funcao(AddressOf gw_produto_imposto),
                New funcao(AddressOf gw_portaria_cadastro),
                New funcao(AddressOf gw_portaria_numero_pessoas_sem_consumo),
                New funcao(AddressOf gw_plano_conta_chave),
                New funcao(AddressOf gw_produto_happy),
                New funcao(AddressOf gw_produto_mov_insumos),
                New funcao(AddressOf gw_pedidodelivery_local),
                New funcao(AddressOf gw_prepago_cartoes),
                New funcao(AddressOf gw_produto_bloqueio),
                New funcao(AddressOf gw_produto_alteracao),
                New funcao(AddressOf gw_sistema_manutencao),
                New funcao(AddressOf gw_sistema_contratos),
                New funcao(AddressOf gw_sat_status),
                New funcao(AddressOf GwSetorImpressao),
                New funcao(AddressOf GwSequenciaPedido),
                New funcao(AddressOf GwSistemaDesconto),
                New funcao(AddressOf gw_setores_estoque),
                New funcao(AddressOf gw_sms),
                New funcao(AddressOf gw_sms_cliente),
                New funcao(AddressOf gw_sms_compra),
                New funcao(AddressOf gw_terminal_config),
                New funcao(AddressOf gw_trans_mesas),
                New funcao(AddressOf GwUsuarios),
                New funcao(AddressOf gw_vendas),
                New funcao(AddressOf gw_vendas_gerente),
                New funcao(AddressOf GwVendasPosicaoMesa),
                New funcao(AddressOf gw_vendas_ifood),
                New funcao(AddressOf gw_vendas_taxas_historico),
                New funcao(AddressOf gw_vendas_ifood_empresa)
            }

            ' The list above holds 178 delegates, so totalFuncoes is 178 and every AtualizaStatus
            ' event in this pass reports against that total.
            Dim totalFuncoes As Integer = listaFuncoes.Count
            Dim funcoesFeitas As Integer = 0
            ' This first event reports 0 of the total before any routine has run, so a listener
            ' can set up its progress display.
            RaiseEvent AtualizaStatus(totalFuncoes, 0, "Iniciando Atualização de Tabelas...")
            For Each Func As funcao In listaFuncoes
                ' The event is raised before Invoke, so the message names the routine about to run
                ' rather than the one just finished. Method.Name is the target Sub's name, so the
                ' first message reads "Atualizando a tabela gw_abertura_caixa" with 0 done.
                RaiseEvent AtualizaStatus(totalFuncoes, funcoesFeitas, "Atualizando a tabela " + Func.Method.Name)
                ' The call runs synchronously, so the next routine never starts until this one
                ' returns. The table routines shown use On Error Resume Next, so their runtime
                ' errors stay inside them instead of reaching the Catch below. An exception that
                ' does escape ends the loop and skips every remaining routine.
                Func.Invoke()
                ' The counter moves only after a routine returns. The last message is raised with
                ' 177 done out of 178, and no event follows the final routine, so a listener never
                ' receives 178 of 178 from this loop.
                funcoesFeitas = funcoesFeitas + 1
            Next
        Catch ex As Exception
            ' The new exception carries only the message text. The original exception type, stack
            ' trace and inner exception are not passed to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the pattern shared by the table routines below. It appends the primary key entry,
    ''' then one entry per column, then any index entries to superQuery. It sends the whole batch in
    ''' a single call and then clears the text.
    ''' </summary>
    Public Sub gw_trans_mesas()
        ' With On Error Resume Next, a failing statement is skipped and execution carries on at
        ' the next line. This means the reset of superQuery at the end still runs even if building
        ' or executing the batch fails.
        On Error Resume Next

        ' Records the current step in the shared _statusTexto field. This is separate from the
        ' AtualizaStatus event raised by the caller.
        _statusTexto = "Tabela gw_trans_mesas..."

        ' The entry with an empty column name and the pk type comes first in every routine shown,
        ' so its text precedes the column entries in the batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "", Enuns.TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_pedido_origem", Enuns.TipoCampoTabela.nInt)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "local_impressao", Enuns.TipoCampoTabela.nString)

        ' All entries appended above go out together over the local connection. Nothing is sent
        ' while superQuery is being built.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        ' Clearing is required because the next routine appends with +=. Without this line, this
        ' table's statements would be sent again at the start of the next table's batch.
        superQuery = ""
    End Sub

    Public Sub gw_terminal_config()
        On Error Resume Next

        _statusTexto = "Tabela gw_terminal_config..."

        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "", Enuns.TipoCampoTabela.pk)
        ' Unlike the plain column entries, this one also passes AtualizaValor and a value as text,
        ' here "5", to CriaQueryProcedure.
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "consulta_tempo_exibir", Enuns.TipoCampoTabela.nInt, Enuns.AlteraCampoTabela.AtualizaValor, "5")
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "consulta_linha1", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "consulta_linha2", Enuns.TipoCampoTabela.nString)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        superQuery = ""
    End Sub

    Public Sub gw_mobile_empresas()
        On Error Resume Next

        _statusTexto = "Tabela gw_mobile_empresas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "", Enuns.TipoCampoTabela.pk)
        ' The boolean column and the integer column that follows both pass AtualizaValor with the
        ' text "0".
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "cobranca", Enuns.TipoCampoTabela.nBool, Enuns.AlteraCampoTabela.AtualizaValor, "0")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "opcao_cobranca_enum", Enuns.TipoCampoTabela.nInt, Enuns.AlteraCampoTabela.AtualizaValor, "0")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "opcao_cobranca", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "valor_cobranca", Enuns.TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "valor_maximo_cobranca", Enuns.TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "plano_conta", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "plano_conta1", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "plano_conta2", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "plano_conta3", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "plano_conta4", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "senha", Enuns.TipoCampoTabela.nString)

        ' The batch for this table holds thirteen entries: the key plus twelve columns, all sent
        ' in one call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)

        superQuery = ""
    End Sub

    Public Sub gw_config_impressor_terminal()
        On Error Resume Next


        _statusTexto = "Tabela gw_config_impressor_terminal..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "", Enuns.TipoCampoTabela.pk)
        ' The value 48 is passed as a numeric literal, whereas routines such as gw_terminal_config
        ' pass their values as strings. The same call shape appears in
        ' gw_config_impressor_comanda.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "impressora_colunas", Enuns.TipoCampoTabela.nInt, Enuns.AlteraCampoTabela.AtualizaValor, 48)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        superQuery = ""
    End Sub

    Public Sub gw_config_impressor_comanda()
        On Error Resume Next


        _statusTexto = "Tabela gw_config_impressor_comanda..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "", Enuns.TipoCampoTabela.pk)
        ' Same single-column layout and value as the terminal printer routine above, applied to a
        ' different table.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "impressora_colunas", Enuns.TipoCampoTabela.nInt, Enuns.AlteraCampoTabela.AtualizaValor, 48)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        superQuery = ""
    End Sub

    Public Sub gw_nfse_numero_controle()
        On Error Resume Next


        _statusTexto = "Tabela gw_nfse_numero_controle..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "", Enuns.TipoCampoTabela.pk)
        ' idloja and numero are declared with the Money field type, while guid uses nString.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "idloja", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "guid", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "numero", Enuns.TipoCampoTabela.Money)

        ' Index entries are appended after the column entries they name, so within the batch the
        ' columns come before their indexes. A new index entry should stay below the column it
        ' refers to.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "idloja", Enuns.TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_numero_controle", "guid", Enuns.TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        ' Clears the shared batch so the next routine starts from empty text.
        superQuery = ""
    End Sub

    Public Sub gw_nfse_lote()
        On Error Resume Next


        _statusTexto = "Tabela gw_nfse_lote..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_lote", "", Enuns.TipoCampoTabela.pk)
        ' The only column besides the key is guid, and the next entry indexes it.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_lote", "guid", Enuns.TipoCampoTabela.nString)

        ' The guid column's entry precedes this index entry in superQuery, keeping the column
        ' before its index within the batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_lote", "guid", Enuns.TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        superQuery = ""
    End Sub

    Public Sub gw_nfse_serie()
        On Error Resume Next


        _statusTexto = "Tabela gw_nfse_numero..."

        ' Same layout as gw_nfse_numero_controle, with a serie column of Money type in place of
        ' numero. Both idloja and guid are indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "", Enuns.TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "idloja", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "guid", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "serie", Enuns.TipoCampoTabela.Money)

        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "idloja", Enuns.TipoCampoTabela.Indice)
        ' Index entries again follow all column entries, matching the order used by the other nfse
        ' routines.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_serie", "guid", Enuns.TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        superQuery = ""
    End Sub

    Public Sub gw_nfse_notas_manutencao()
        On Error Resume Next


        _statusTexto = "Tabela gw_nfse_notas_manutencao..."

        ' This routine assigns with = instead of +=, so any text left in superQuery is discarded
        ' rather than sent ahead of this table's statements.
        superQuery = utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "", Enuns.TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "idloja", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "gerado", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "codigo_operador", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "nome_operador", Enuns.TipoCampoTabela.nString)
        ' data_hora and data_geracao use the data field type, while data_emissao further down uses
        ' dateTime. The type passed to CriaQueryProcedure is chosen per column.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "data_hora", Enuns.TipoCampoTabela.data)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "data_geracao", Enuns.TipoCampoTabela.data)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "codigo_cliente", Enuns.TipoCampoTabela.Money)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "fantasia", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "razao", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "mes_ano", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "codigo_servico", Enuns.TipoCampoTabela.nString)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "data_emissao", Enuns.TipoCampoTabela.dateTime)
        ' valor uses the Decimal type, while the code and id columns above it use Money.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "valor", Enuns.TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "msg_erro", Enuns.TipoCampoTabela.nString)

        ' Five columns are indexed: idloja, codigo_cliente, data_emissao, gerado and mes_ano. All
        ' five index entries are appended after the full column list.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "idloja", Enuns.TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "codigo_cliente", Enuns.TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "data_emissao", Enuns.TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "gerado", Enuns.TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfse_notas_manutencao", "mes_ano", Enuns.TipoCampoTabela.Indice)

        ' Sends the key, fourteen columns and five index entries in one execution.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.stLocal)
        ' Ends the pass with superQuery empty, which the += routines depend on when they start.
        superQuery = ""
    End Sub

End Class
