Imports GwEnum.Enuns

' cls_database: CamposUsados, the columns that the programs read and write on tables whose own routine adds only
' their newer columns; one routine per table, run after NovasTabelasCampos.
Partial Public Class cls_database

    ''' <summary>
    ''' Adds to each table the columns that the programs' SQL uses and the table's routine does not create
    ''' (ADD_COLUMN leaves an existing column as it is).
    ''' </summary>
    Public Sub CamposUsados()
        Try
            Dim listaFuncoes As List(Of funcao) = New List(Of funcao) From {
                New funcao(AddressOf gw_abertura_caixa_campos),
                New funcao(AddressOf gw_android_aut_campos),
                New funcao(AddressOf gw_android_msg_campos),
                New funcao(AddressOf gw_balcao_temp_campos),
                New funcao(AddressOf gw_banco_campos),
                New funcao(AddressOf gw_caddesconto_campos),
                New funcao(AddressOf gw_caddesconto_subgrupo_campos),
                New funcao(AddressOf gw_cadobs_campos),
                New funcao(AddressOf gw_cadobs_item_campos),
                New funcao(AddressOf gw_caixa_detalha_campos),
                New funcao(AddressOf gw_caixa_detalha_acumulado_campos),
                New funcao(AddressOf gw_cardapio_digital_campos),
                New funcao(AddressOf gw_cartaoagrupado_campos),
                New funcao(AddressOf gw_cartaoagrupado_historico_campos),
                New funcao(AddressOf gw_cfop_campos),
                New funcao(AddressOf gw_clientes_campos),
                New funcao(AddressOf gw_clientes_endereco_campos),
                New funcao(AddressOf gw_clientes_licenca_campos),
                New funcao(AddressOf gw_combo_campos),
                New funcao(AddressOf gw_compras_entrada_campos),
                New funcao(AddressOf gw_compras_produto_campos),
                New funcao(AddressOf gw_config_cx_campos),
                New funcao(AddressOf gw_config_delivery_area_campos),
                New funcao(AddressOf gw_config_impressor_campos),
                New funcao(AddressOf gw_config_impressor_comanda_campos),
                New funcao(AddressOf gw_config_impressor_terminal_campos),
                New funcao(AddressOf gw_contatos_gerais_campos),
                New funcao(AddressOf gw_divisao_cupom_campos),
                New funcao(AddressOf gw_email_configuracao_campos),
                New funcao(AddressOf gw_empresasatende_campos),
                New funcao(AddressOf gw_estoque_fichatecnica_campos),
                New funcao(AddressOf gw_estoque_perdas_campos),
                New funcao(AddressOf gw_estoque_unidade_campos),
                New funcao(AddressOf gw_exportacao_solicitacao_campos),
                New funcao(AddressOf gw_financeiro_conciliacao_campos),
                New funcao(AddressOf gw_financeiro_contas_campos),
                New funcao(AddressOf gw_financeiro_livrocaixa_campos),
                New funcao(AddressOf gw_financeiro_preconciliacao_campos),
                New funcao(AddressOf gw_fiscal_campos),
                New funcao(AddressOf gw_formas_recebimento_campos),
                New funcao(AddressOf gw_formas_recebimento_ifood_campos),
                New funcao(AddressOf gw_fornecedores_campos),
                New funcao(AddressOf gw_grupo_campos),
                New funcao(AddressOf gw_historico_estoque_campos),
                New funcao(AddressOf gw_imposto_cest_campos),
                New funcao(AddressOf gw_impressao_campos),
                New funcao(AddressOf gw_impressor_campos),
                New funcao(AddressOf gw_kds_pedido_campos),
                New funcao(AddressOf gw_kds_produto_campos),
                New funcao(AddressOf gw_lojas_selecao_campos),
                New funcao(AddressOf gw_mobile_empresas_config_campos),
                New funcao(AddressOf gw_ncm_ibpt_campos),
                New funcao(AddressOf gw_nfce_numero_campos),
                New funcao(AddressOf gw_nfe_cce_campos),
                New funcao(AddressOf gw_nfe_configuracao_campos),
                New funcao(AddressOf gw_nota_cofins_campos),
                New funcao(AddressOf gw_nota_configuracao_campos),
                New funcao(AddressOf gw_nota_evento_campos),
                New funcao(AddressOf gw_nota_icms_campos),
                New funcao(AddressOf gw_nota_identificacao_campos),
                New funcao(AddressOf gw_nota_ipi_campos),
                New funcao(AddressOf gw_nota_numero_sessao_campos),
                New funcao(AddressOf gw_nota_pis_campos),
                New funcao(AddressOf gw_numeropedido_central_campos),
                New funcao(AddressOf gw_pagamento_caixa_campos),
                New funcao(AddressOf gw_pedidodelivery_local_campos),
                New funcao(AddressOf gw_penduras_campos),
                New funcao(AddressOf gw_penduras_grupo_campos),
                New funcao(AddressOf gw_perfil_novo_campos),
                New funcao(AddressOf gw_planodespesa_campos),
                New funcao(AddressOf gw_planoreceita_campos),
                New funcao(AddressOf gw_portaria_cadastro_campos),
                New funcao(AddressOf gw_preconciliacao_campos),
                New funcao(AddressOf gw_produto_campos),
                New funcao(AddressOf gw_produto_adicionais_ecommerce_campos),
                New funcao(AddressOf gw_produto_alteracao_campos),
                New funcao(AddressOf gw_produto_bloqueio_campos),
                New funcao(AddressOf gw_produto_fast_campos),
                New funcao(AddressOf gw_produto_imposto_campos),
                New funcao(AddressOf gw_produto_mov_insumos_campos),
                New funcao(AddressOf gw_produto_pizza_subgrupo_campos),
                New funcao(AddressOf gw_produto_selecao_app_campos),
                New funcao(AddressOf gw_sat_cupom_campos),
                New funcao(AddressOf gw_sat_status_campos),
                New funcao(AddressOf gw_sequencia_pedido_campos),
                New funcao(AddressOf gw_setores_estoque_campos),
                New funcao(AddressOf gw_setoresimpressao_campos),
                New funcao(AddressOf gw_sistema_manutencao_campos),
                New funcao(AddressOf gw_terminal_config_campos),
                New funcao(AddressOf gw_trans_mesas_campos),
                New funcao(AddressOf gw_usuarios_campos),
                New funcao(AddressOf gw_vendas_campos),
                New funcao(AddressOf gw_vendas_acumulado_campos),
                New funcao(AddressOf gw_vendas_gerente_campos),
                New funcao(AddressOf gw_vendas_ifood_campos),
                New funcao(AddressOf gw_vendas_ifood_empresa_campos),
                New funcao(AddressOf gw_vendas_integracao_campos),
                New funcao(AddressOf mirevel_campos),
                New funcao(AddressOf mirevel_app_campos)
            }

            Dim totalFuncoes As Integer = listaFuncoes.Count
            Dim funcoesFeitas As Integer = 0
            For Each Func As funcao In listaFuncoes
                RaiseEvent AtualizaStatus(totalFuncoes, funcoesFeitas, "Atualizando a tabela " + Func.Method.Name)
                Func.Invoke()
                funcoesFeitas = funcoesFeitas + 1
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub gw_abertura_caixa_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_abertura_caixa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "codigo_gerente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "codigo_operador_reimpressao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "data_movimento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "datahora_reimpressao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "datahoraabertura", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "datahorafechamento", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "integracao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "nome_gerente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "nome_operador_reimpressao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "qtd_reimpressao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "sequencia_cx", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "troco", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_caixa", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_android_aut_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_android_aut..."

        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "identificacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "idregistrotrabela", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "operador", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "pc", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "tipo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_android_aut", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_android_msg_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_android_msg..."

        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "checado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "datahorarep", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "msg", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "operador_envio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_android_msg", "pc", TipoCampoTabela.tpBigInt, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_balcao_temp_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_balcao_temp..."

        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "espera", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "senha", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "total", TipoCampoTabela.Decimal)
        ' The columns of the live file's copy of the sales (cls_gerenciador.TrataTabelaLive).
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "grupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "subgrupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "unitario", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "unidade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "datavenda", TipoCampoTabela.DATA)

        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_banco_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_banco..."

        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "nome_instituicao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "saldo", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_caddesconto_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_caddesconto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "data_atualizacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "porcentagem", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "tipo_desconto", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "todos", TipoCampoTabela.checkbox, 1)

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_caddesconto_subgrupo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_caddesconto_subgrupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "data_atualizacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "descricao_referencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "id_referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "porcentagem", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "subgrupo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cadobs_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cadobs..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "grupo_observacao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "obs", TipoCampoTabela.VARCHAR, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "ordem", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "titulo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cadobs_item_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cadobs_item..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "obs", TipoCampoTabela.VARCHAR, 255)

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_caixa_detalha_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_caixa_detalha..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "acrescimo_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "codigo_forma", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "desconto_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_codigo_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cancelado_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_cupom_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "emissor_serie_equipamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "integracao_fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "integracao_guid", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "integracao_razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "mesa_agrupamento", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "mesa_agrupamento_numero_pedido", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "nome_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_cupom_promocao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_pedido_base", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "numero_pessoas", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "repique_automatico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "repique_manual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "repique_total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "saldo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "sat_numero_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "sat_numero_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "servico_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "servico_diferenca", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "servico_liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "subtotal_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_codigoautorizacaotransacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_codigoredeautorizada", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_datahoratransacaocomprovante", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_datahoratransacaohost", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_datahoratransacaolocal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_debito", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_desconto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_documentovinculado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_finalizacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_nomeadministradora", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_nsu", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tef_rede", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "tipo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "total_com_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "total_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "troco_diferenca", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "valor", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "valor_bruto", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_caixa_detalha_acumulado_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_caixa_detalha_acumulado..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "acrescimo_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "codigo_forma", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "desconto_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_codigo_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cancelado_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_cupom_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "emissor_serie_equipamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "mesa_agrupamento", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "mesa_agrupamento_numero_pedido", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "nome_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_abertura_caixa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_cupom_promocao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_pedido_base", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "numero_pessoas", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "repique_automatico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "repique_manual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "repique_total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "saldo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "sat_numero_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "sat_numero_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "servico_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "servico_diferenca", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "servico_liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "subtotal_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_codigoautorizacaotransacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_codigoredeautorizada", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_datahoratransacaocomprovante", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_datahoratransacaohost", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_datahoratransacaolocal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_debito", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_desconto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_documentovinculado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_finalizacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_nomeadministradora", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_nsu", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tef_rede", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "tipo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "todos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "total_com_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "total_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "troco_diferenca", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "valor", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "valor_bruto", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_caixa_detalha_acumulado", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cardapio_digital_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cardapio_digital..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital", "categoria_ecommerce", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cartaoagrupado_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cartaoagrupado..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "cartao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "numero_pedido", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cartaoagrupado_historico_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cartaoagrupado_historico..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "cartao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "codigo_operador_desagrupado", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "datahora_desagrupado", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "nome_operador_desagrupado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "numero_pedido", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_cartaoagrupado_historico", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_cfop_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_cfop..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "cfop", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "entrada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cfop", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_clientes_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_clientes..."

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "biometria_caminho", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "codigo_vendedor", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "data_alteracao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "data_aniversario", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "data_cadastro", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "data_ultimo_pedido", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "datahora_ultimo_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "dddfixo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "dddfixo_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "distancia", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "email", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "email_contato", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "foto", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "id_empresa_convenio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ifood_id", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "indicador_ie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "lat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "letras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "lng", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "motivo_desativacao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome_completo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome_vendedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numero_matricula", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numero_matricula_dependente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "pendura_limite", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano1despesa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano2despesa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano3despesa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "plano4despesa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "qtd_pedidos", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ramal_fixo_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "razao_social_convenio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "saldo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "site_social_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "sobrenome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "tel_fixo_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "tipo_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "titulo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "uf", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "valortaxa", TipoCampoTabela.Decimal)
        ' The columns of the customer search (cls_clientes.PesquisaClienteAsync) and save (GravaCliente) that the list above lacked.
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "aceitar_negativo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "alterar_endereco", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "atualizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "automatico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "bairroentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cargo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "categoria", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "celular", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "celular_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cepentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "chave_sat", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "chave_sistema", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cidadeentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cliente_gw", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cnae", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "complementoentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "consumidor_final", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "cpf_adm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "data_aniversarionew", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ddd_cel_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ddd_fax", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "dddcel", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "delivery_numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "delivery_tabela", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "dia", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "dia_vencimentogw", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "distancia_tempo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "distancia_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "email_administrativo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "email_financeiro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "enderecoentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "estadoentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "facebook", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "facebook_completo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "facebook_id", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "facebook_token", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "fantasia_revenda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "id_revenda", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "idlojaentrega", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ins_est_sub_trib", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "inscricao_estadual", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "inscricao_municipal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "latlog", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "link_ativo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "mal_direta", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "manutencao_gw", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "mes", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "nome_arquivo_layout", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "novo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "numeroentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "observacao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "possui_delivery", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ramo_atividade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "razao_revenda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_codigo_atividade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_codigo_atividade_sec", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_codigo_natureza_juridica", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_data_abertura", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_data_cadastral", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_data_situacao_especial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_efr", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_motivo_cadastral", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_situacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "receita_situacao_especial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "referenciaentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "regiao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "rg", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "saldo_liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "senha_portal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "site", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "sobrenome_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "tabela_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "telefone_fax", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "ufentrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "valor_maximo", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_clientes_endereco_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_clientes_endereco..."

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "ativo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "codigo_municipio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "distancia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "distancia_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "latitude", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "longitude", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "uf", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "valor_taxa", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_clientes_licenca_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_clientes_licenca..."

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_licenca", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_licenca", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_licenca", "nome_fantasia", TipoCampoTabela.texto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_combo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_combo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "codigo_master", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "nome_categoria", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "ordenacao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "titulo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_compras_entrada_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_compras_entrada..."

        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "chave_nfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_entrada", "total_nfe", TipoCampoTabela.Decimal)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_compras_produto_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_compras_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "bonificada", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "cnpj", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "codigo_fornecedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "datahora_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "identradanfe", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "vprod", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "vuncom", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_compras_produto", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_config_cx_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_cx..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "baixa_venda", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balanca", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balcao_teclador", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "balcao_touch", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bilheteiro_ingresso", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bilheteiro_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "biometria_ativa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bip_boqueta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bip_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "bip_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "boqueta_ativar", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "boqueta_ip", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "boqueta_modelo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cartao_teclador", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cartao_touch", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "checkout_manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "codigo_ativacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "codigo_vinculacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "comunicacao_boqueta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "comunicacao_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "controle_poswifi", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "corte_manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cupom_cliente", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cupom_eletronico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "cupom_lojista", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "delivery_teclado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ecf_bit_de_parada", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ecf_bit_por_dados", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ecf_bit_por_segundo", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ecf_controle_fluxo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ecf_paridade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "espaco_boqueta", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "espaco_caixa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "espaco_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "espaco_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "fabricante_sat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "grava_ecf", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "habilitar_checkout", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "impressor_ativo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "ip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "maquina", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "maximo_terminal", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mesa_teclador", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mesa_touch", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "mod_terminal_consulta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "modelo_balanca", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "modelo_cx", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "modelo_ecf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "modelo_sat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "modelo_tef", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "msg1_terminal_consulta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "msg2_terminal_consulta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nao_trabalhar_gerenciador", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nao_visualizar_total_mapa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nfce_chave", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nfce_habilitado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nfce_id_csc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "numero_serie_ecf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "porta_serial_balanca", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "porta_serial_ecf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "porta_wamp", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "portaria_tela_inicial", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_habilitado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao_assinatura", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao_cnpj", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao_cnpj_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao_ie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "sat_homologacao_im", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "senha_terminal_consulta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "servidor_sat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "servidor_terminal_consulta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "software_terminal_consulta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "status_sistema", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_caminho_req", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_caminho_resp", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_confirmar", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_valoravulso", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_vias_cliente", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tef_vias_estabelecimento", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "tempo_terminal_consulta", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "usuario_terminal_consulta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "velocidade_balanca_cx", TipoCampoTabela.INTEIRO, 11)

        superQuery += utilitarios.CriaQueryProcedure("gw_config_cx", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_config_delivery_area_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_delivery_area..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "area", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "valor", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_config_delivery_area", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_config_impressor_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_impressor..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "bip_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "bip_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "bip_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "comunicacao_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "comunicacao_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "comunicacao_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "contingencia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "copia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "espaco_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "espaco_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "espaco_master", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "ip_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "ip_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "ip_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "modelo_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "modelo_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "modelo_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "vias_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "vias_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "vias_master", TipoCampoTabela.INTEIRO, 11)

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_config_impressor_comanda_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_impressor_comanda..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "bip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "bip_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "bip_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "bip_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "comunicacao_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "comunicacao_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "comunicacao_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "comunicacao_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "contingencia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "copia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "espaco_caixa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "espaco_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "espaco_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "espaco_master", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "ip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "ip_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "ip_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "ip_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "local_trabalho", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "modelo_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "modelo_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "modelo_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "modelo_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "vias_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "vias_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "vias_master", TipoCampoTabela.INTEIRO, 11)

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_comanda", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_config_impressor_terminal_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_impressor_terminal..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "bip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "bip_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "bip_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "bip_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "comunicacao_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "comunicacao_contingencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "comunicacao_copia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "comunicacao_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "contingencia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "copia", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "espaco_caixa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "espaco_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "espaco_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "espaco_master", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "ip_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "ip_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "ip_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "ip_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "modelo_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "modelo_contingencia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "modelo_copia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "modelo_master", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "numero_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "numero_terminal", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "numeros_caixa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "vias_contingencia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "vias_copia", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "vias_master", TipoCampoTabela.INTEIRO, 11)

        superQuery += utilitarios.CriaQueryProcedure("gw_config_impressor_terminal", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_contatos_gerais_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_contatos_gerais..."

        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "codigo_setor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "descricao_setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "email", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "email_porta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "email_requer_autenticacao", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "email_senha", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "email_smtp", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "nome_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "ramal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "rede_social", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "tipo_contato", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_divisao_cupom_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_divisao_cupom..."

        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_divisao_cupom", "valor", TipoCampoTabela.Decimal)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_email_configuracao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_email_configuracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "email", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "porta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "requer_autenticacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "senha", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "smtp", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_email_configuracao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_empresasatende_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_empresasatende..."

        superQuery += utilitarios.CriaQueryProcedure("gw_empresasatende", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_empresasatende", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_empresasatende", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_estoque_fichatecnica_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_estoque_fichatecnica..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "codigo_insumo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "codigo_produtomaster", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "fator", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "ii", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "preco_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "rendimento_receita", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "valor_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "valor_custo", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_fichatecnica", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_estoque_perdas_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_estoque_perdas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "estoque_fator_compra_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "estoque_fator_compra_atual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "estoque_fator_venda_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "estoque_fator_venda_atual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "fator_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "fator_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "idsetor_estoque", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "motivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "numero_operacao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "preco_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "preco_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "qtdinformada_fator_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "qtdinformada_fator_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "setor_operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "und_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "und_venda", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_estoque_unidade_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_estoque_unidade..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "tipo_qtd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "und_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "unidade", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_exportacao_solicitacao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_exportacao_solicitacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "datahora_envio", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "descricao_setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "envio", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "gerado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_conciliacao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_financeiro_conciliacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "data_atualizacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_conciliacao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_contas_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_financeiro_contas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "codigo_credordevedor", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "compensado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "data_emissao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "data_lancamento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "manutencao_gw", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "obs", TipoCampoTabela.VARCHAR, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "setor_cadastro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "setor_financeiro", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_livrocaixa_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_financeiro_livrocaixa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa", "numero_conta", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_preconciliacao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_financeiro_preconciliacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "numero_conta_credito", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "numero_conta_debito", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_fiscal_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_fiscal..."

        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "caminho_servidor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_caminho_servidor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_chcanc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_data", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_ncfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "cancelamento_nome_operador", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "chave_nfe_nfce", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "data_emissor", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "datahora_emissor", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "datahora_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "dig_val", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "emissor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "mesa_agrupamento", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "mesa_agrupamento_numero_pedido", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "motivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_caixa_gerador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_caixa_gerenciador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_cupom", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_cupom_cancelamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_cupom_sistema", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_equipamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_protocolo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "numero_serie_cancelamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "status", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "todos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "valor", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_formas_recebimento_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_formas_recebimento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "banco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "carteira_nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "codigo_integracao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "dias", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "gravar_ecf", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "idbanco", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "ifood_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "ifood_descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "imagem", TipoCampoTabela.VARCHAR, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "nao_visualizar_orcamento", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "nao_visualizar_pdv", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "observacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "pagamento_oline", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano1desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano2desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano3desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano4desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "portal", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "posicao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "tipo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_formas_recebimento_ifood_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_formas_recebimento_ifood..."

        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "codigo_ifood", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "descricao_ifood", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "id_forma_pagamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "tipo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_fornecedores_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_fornecedores..."

        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "cnpj", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "codigo_municipio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "data_cadastro", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "email_empresa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "ie", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "indicador_ie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "nome_contato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano1_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano2_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano3_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "plano4_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "site", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "telefone_compras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "telefone_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "tipo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "tipo_contato", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_fornecedores", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_grupo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_grupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "back_color", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "categoria_ecommerce", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "dom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "fore_color", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_dom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_qua", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_qui", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_sab", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_seg", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_sex", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_final_ter", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_dom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_qua", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_qui", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_sab", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_seg", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_sex", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "hora_inicio_ter", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "numero_cx", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "ordem", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "ordem_app", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "qua", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "qui", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "sab", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "seg", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "sex", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "ter", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_historico_estoque_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_historico_estoque..."

        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "data", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "descricao_operacao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_diferenca_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_fator_compra_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_fator_compra_atual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_fator_venda_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_fator_venda_atual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "estoque_minimo_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "fantasia_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "fator_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "fator_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "idsetor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "numero_operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "operador", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano1_despesa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano1_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano2_despesa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano2_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano3_despesa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano3_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano4_despesa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "plano4_receita", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "preco_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "preco_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "produto_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "qtdinformada_fator_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "qtdinformada_fator_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "setor_operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "sub_setor_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "und_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "und_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_estoque", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_operacao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_unitario_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_unitario_compra_media", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_unitario_venda", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "valor_unitario_venda_media", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_historico_estoque", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_imposto_cest_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_imposto_cest..."

        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "cest", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "ncm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_imposto_cest", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_impressao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_impressao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_impressao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressao", "dados_impressao", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressao", "numero_impressao", TipoCampoTabela.tpBigInt, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_impressor_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_impressor..."

        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "cupom", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "numero_terminal", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "periferico", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "setor_comanda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "solicitacao", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_kds_pedido_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_kds_pedido..."

        superQuery += utilitarios.CriaQueryProcedure("gw_kds_pedido", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_pedido", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_pedido", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_pedido", "numero_pedido", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_kds_pedido", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_kds_produto_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_kds_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_kds_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_produto", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_produto", "montagem_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_kds_produto", "principal_id", TipoCampoTabela.tpBigInt, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_lojas_selecao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_lojas_selecao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_lojas_selecao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_lojas_selecao", "idloja_selecao", TipoCampoTabela.tpBigInt, 20)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_mobile_empresas_config_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_mobile_empresas_config..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "dom_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "dom_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "dom_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "dom_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "dom_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "domingo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qua_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qua_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qua_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qua_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qua_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "quarta", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qui_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qui_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qui_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qui_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "qui_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "quinta", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sab_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sab_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sab_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sab_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sab_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sabado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "seg_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "seg_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "seg_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "seg_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "seg_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "segunda", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sex_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sex_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sex_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sex_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sex_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "sexta", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ter_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ter_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ter_intervalo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ter_intervalo_abertura", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "ter_intervalo_fechamento", TipoCampoTabela.time, 0, "00:00:00")
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "terca", TipoCampoTabela.checkbox, 1)

        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas_config", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_ncm_ibpt_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_ncm_ibpt..."

        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "chave", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "data_final", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "data_inicio", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "estadual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "federal_importado", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "federal_nacional", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "fonte", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "municipal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "ncm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ncm_ibpt", "versao", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nfce_numero_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nfce_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_numero", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_numero", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nfe_cce_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nfe_cce..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_chnfe", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_cnpjdest", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_corgao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_cstat", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_dhregevento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_justificativa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_nprot", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_nseqevento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_tpamb", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_tpevento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_veraplic", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_xevento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "correcao_xmotivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "numero_nota", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_cce", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nfe_configuracao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nfe_configuracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_nfe_configuracao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_cofins_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_cofins..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_cofins", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_configuracao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_configuracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "ambiente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_configuracao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_evento_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_evento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "ambiente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "chave_nfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "cstat", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "datahora_registro", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "evento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "id_prot", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "msg_operador", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "msg_sefaz", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_evento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_orcamento", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_protocolo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "tipo_evento", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_evento", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_icms_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_icms..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_icms", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_identificacao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_identificacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "caminho_danfe", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "caminho_provedor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "caminho_xml", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "chnfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "codigo_nf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "cstat", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "dhrecbto", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "digval", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "gerada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "nprot", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "nrec", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "numero_orcamento", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "xmotivo", TipoCampoTabela.mediumtext)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_identificacao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_ipi_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_ipi..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "cenq", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "cst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "grupo_ipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_ipi", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_numero_sessao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_numero_sessao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_numero_sessao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_nota_pis_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_pis..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_pis", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_numeropedido_central_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_numeropedido_central..."

        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_pagamento_caixa_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_pagamento_caixa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "datahora_excluido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "forma_pagamento", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "nome_gerente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "setor", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "tipo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "tipo_pagamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "valor", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_pedidodelivery_local_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_pedidodelivery_local..."

        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "app_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "cartao_pagamento_online", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "combo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "complemento_endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "cpf_cnpj", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "data_pedido", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "datahora_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "datahora_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "id_adicional_inteiro_filho", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "id_adicional_inteiro_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "id_combo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "id_pizza_adicional", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "id_pizza_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "idlojapedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "impressa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "local_impressao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_end", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_pedido_app", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_pedido_temp", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "numero_portal", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "obs_produto", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "pedido_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "pizza", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "pizza_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "pizza_pedaco", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "qtd_pessoas", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "setor_venda", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "taxa_entrega", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "total_produto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "und_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "unitario", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_penduras_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_penduras..."

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "cod_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "cupom", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "database_pag", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "datahora_pag", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "excluido_codigo_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "excluido_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "excluido_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "id_empresa_convenio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "liquido_pendura", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "modo_selecao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "motivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "numero_abertura_pag", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "pago", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "razao_empresa_convenio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "saldo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "saldo_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "tipo_operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "total_produto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "valor_pago", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "valor_pendura", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_penduras_grupo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_penduras_grupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_grupo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_grupo", "razao_social", TipoCampoTabela.texto)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_perfil_novo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_perfil_novo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "descricao_perfil", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "editar", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "excluir", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "gravar", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "grupo_perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "nome_perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "perfil_master", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "registro_excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "visualizar", TipoCampoTabela.checkbox, 1)

        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_novo", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_planodespesa_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_planodespesa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "idloja", TipoCampoTabela.tpBigInt, 20)
        ' The columns that cls_plano_conta.Gravar looks up, writes and stamps.
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "plano1", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "plano2", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "plano3", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "plano4", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "numero_cx", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "datahora", TipoCampoTabela.datahora)

        superQuery += utilitarios.CriaQueryProcedure("gw_planodespesa", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_planoreceita_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_planoreceita..."

        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "idloja", TipoCampoTabela.tpBigInt, 20)
        ' The columns that cls_plano_conta.Gravar looks up, writes and stamps.
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "plano1", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "plano2", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "plano3", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "plano4", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "numero_cx", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "datahora", TipoCampoTabela.datahora)

        superQuery += utilitarios.CriaQueryProcedure("gw_planoreceita", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_portaria_cadastro_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_portaria_cadastro..."

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_database", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "baixa_valor", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "bloqueado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "bloqueado_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "bloqueado_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "bloqueado_motivo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "bloqueado_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "data_aniversario", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "email", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido_codigo_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido_database", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido_motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "excluido_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "limite", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "nome_completo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "nome_completo_cliente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_cartao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_final", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_geracao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_inicial", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "ocorrencia", TipoCampoTabela.VARCHAR, 500, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "razao_social", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "sequencia", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "sexo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "sobrenome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validacao_automatica", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_codigo_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_terminal", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_preconciliacao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_preconciliacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "codigo_gerente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "data_abertura", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "data_fechamento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "id_pag", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "nome_gerente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "sequencia_cx", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "total_sistema", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "troco", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "troco_cx", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "troco_proximo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "valor", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_preconciliacao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "alicota", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "aliquota_ipi", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "caminho_img", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cbenef", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cfop", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cfop_dentro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cnpjfab", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cobrar_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_cest", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_departamento", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_etiqueta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_fiscal_servico", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_ncm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "codigo_referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "combo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cor_fonte", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "cor_fundo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "descricao_ecommerce", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "dias_vencimento", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ean", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ecf_iat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ecf_iptt", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "fator_conversao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_adicional", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_fiscal_nfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_ipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_markup", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_montagem", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_obrigatorio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "grupo_observacao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "gw_cobrado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "gw_ecommerce", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "impressao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "indescala", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ipi_cnpjprodutos", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ipi_codigo_classeenquadramento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ipi_codigoenquadramento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ipi_codigoselo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ipi_qtdselo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "iss_aliquota", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "iss_codigo_fiscal_proprio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "iss_retido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "loja_virtual", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "media_undcompra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "montagem", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "montagem_titulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "nao_visualizar", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ncm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "obs_produto", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ordem_app", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "ordem_produto", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "origem_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "pizza", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "pizza_qtd_max", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano1_compras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano1_vendas", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano2_compras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano2_vendas", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano3_compras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano3_vendas", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano4_compras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "plano4_vendas", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "preco_compra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "producao", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "produto_balanca", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "qtd_estoque_bruta", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "qtd_estoque_fator", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "qtd_estoque_minima", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "receita_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "servico_gw", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "tabela_preco_ecommerce", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "tempo", TipoCampoTabela.INTEIRO, 11, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "texto_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "tributo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "und_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "und_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "valor_venda", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_adicionais_ecommerce_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_adicionais_ecommerce..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "codigo_produto_adicional", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "codigo_produto_master", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "razao", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_alteracao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_alteracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "codigo_gerente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "nome_gerente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "qtd_alterada", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "qtd_anterior", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "und", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_alteracao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_bloqueio_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_bloqueio..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_bloqueio", "codigo", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_fast_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_fast..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "ativo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "cardapio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_imposto_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_imposto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "categoria", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "data_atualizacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "documento_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "uf_destino", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "uf_origem", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "grupoicmstexto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "grupoipitexto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "grupopistexto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "grupocofinstexto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "naturezaoperacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "cfopdentroestado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "cfopforaestado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "mensagemobrigatorianfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "pfcp", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "pfcpst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "interestadual", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "interestadualaliquotadestino", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "interestadualaliquotaenvolvida", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "interestadualaliquotaprovisoria", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculoacrescimo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculofrete", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculoicmsipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculoicmsseguro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculopisacrescimo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculopisfrete", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculopisseguro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculopisipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculocofinsacrescimo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculocofinsfrete", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculocofinsseguro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "basecalculocofinsipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms00picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms00modulobc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms10_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms10_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms10_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms10_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms20_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms20_predbc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms20motdesicms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms20_modbc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms30_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms30_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms30_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms40_motdesicms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms51_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms51_predbc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms51_pdif", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_predbc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms70_motdesicms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "icms90_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn101_pcredsn", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn201_pcredsn", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn201_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn201_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn201_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn202_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn202_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn202_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn203_picmsst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn203_predbcst", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn203_pmvast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn900_picms", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "csosn900_predbc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "pis_ppis", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "cofins_pcofins", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_mov_insumos_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_mov_insumos..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "cnpj_fornecedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "codigo_fornecedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "codigo_produto_principal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "data_ultima_compra", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "fantasia_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "fantasia_fornecedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "nome_atendente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "nome_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "nome_produto_principal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "numero_controle_compra", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "qtd_principal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "razao_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "razao_fornecedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "total_principal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "und", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "und_principal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "valor_compra", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_pizza_subgrupo_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_pizza_subgrupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "qtd_maxima", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "titulo", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_produto_selecao_app_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_selecao_app..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "codigo_sub", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "descricao_sub", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "titulo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "unidade", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_sat_cupom_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_sat_cupom..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "caminho_arquivo", TipoCampoTabela.VARCHAR, 300)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "caminho_xml_provedor", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "nome_arquivo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "sat_numero_cfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "sat_numero_serie", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_sat_status_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_sat_status..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "data_emissao_cert", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "data_vencimento_cert", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "datahora_atual", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "dns1", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "dns2", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "gateway", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "ip", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "lista_final", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "lista_inicial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "mac", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "mascara", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "memoria_total", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "memoria_usada", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "nivel_bateria", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "status_lan", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "tipo_lan", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "ultima_comunicacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "ultima_transmissao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "ultimo_cupom", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "versao_software", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "versao_xml", TipoCampoTabela.mediumtext)

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_sequencia_pedido_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_sequencia_pedido..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_setores_estoque_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_setores_estoque..."

        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "evento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_setores_estoque", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_setoresimpressao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_setoresimpressao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "codigo_externo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_sistema_manutencao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_sistema_manutencao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "cobrar", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_manutencao", "excluido", TipoCampoTabela.checkbox, 1)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_terminal_config_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_terminal_config..."

        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "balanca", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "gerar_numero_automatico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "imprimir_itens_lancados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "imprimir_resumo_venda", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "ip", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "modelo_balanca", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "modelo_terminal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "modulo_terminal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "numero_terminal", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "pedir_senha", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "porta", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "porta_serial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "solicitar_atendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "solicitar_entregarmesa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "solicitar_observacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "terminal_validacao", TipoCampoTabela.checkbox, 1, 0, True)

        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_config", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_trans_mesas_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_trans_mesas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "adicionais_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "impressa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "mesa_destino", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "mesa_origem", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "montagem_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_terminal_lancamento", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "numero_trans", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "obrigatorio_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "principal_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "setor_lancamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "total_com_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "unitario", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_trans_mesas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_usuarios_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_usuarios..."

        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "admissao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "biometria_caminho", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "biometria_nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "caminho_foto", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "carteira", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "celular", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "cnh", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "data_atualizacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "data_cadastro", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "data_nascimento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "desabilitado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "dispensa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "funcao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "municipio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "nome_perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "observacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "orcamento_comissao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "pontos", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "rg", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "salario", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "senha", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "setor_trabalho", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "sobrenome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "tipo_contrato", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "usuario_master", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("gw_usuarios", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "acrescimo", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "acrescimo_automatico", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "adicionais_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "bairro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "bloqueio", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "bloqueio_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "bloqueio_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "bloqueio_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cartao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cep", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cfop", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cidade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cliente_distancia", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cliente_identificacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cliente_identificacao_dependente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cliente_latitude", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cliente_longitude", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_cest", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_cliente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_ncm", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "complemento_endereco", TipoCampoTabela.VARCHAR, 150)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "cpf_cnpj", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "custo", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "data_base_abertura", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "datahora_base_abertura", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "datahora_exclusao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "datahora_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_codigo_entregador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_data_chegada", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_data_saida", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_expedido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_nome_entregador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "delivery_tempo_entrega", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_acrescimo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_automatico", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_codigo_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_grupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_id_cadastro", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_manual", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_motivo", TipoCampoTabela.VARCHAR, 500)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_tipo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "desconto_valor_digitado", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "ecf_aliquota", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "ecf_iat", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "ecf_iptt", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "ecf_tributo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "emissor_data_base", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "emissor_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "emissor_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "emissor_numero_doc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "endereco", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "endereco_numero", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "espera", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "espera_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "espera_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "espera_identificacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "espera_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "fechada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "fechada_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "fechada_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "fechada_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "grupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "grupo_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "idloja", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "importado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "importado_data", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "impressao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "impressao_log", TipoCampoTabela.VARCHAR, 200)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "impressao_qtd", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "integracao_fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "integracao_guid", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "integracao_idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "integracao_razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "local_impressao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "lucro_prejuizo", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "montagem_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "motivo_exclusao", TipoCampoTabela.VARCHAR, 500)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "nome_atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "nome_completo_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_abertura_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_cartao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_controle_delivery", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_cupom_baixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_item", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_pessoas", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "numero_terminal_lancamento", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "obrigatorio_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "obs_endereco", TipoCampoTabela.VARCHAR, 200)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "observacao_pedido", TipoCampoTabela.VARCHAR, 500)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "origem_mercadoria", TipoCampoTabela.VARCHAR, 500)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "pedido_finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano1", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano1_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano2", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano2_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano3", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano3_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano4", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "plano4_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "posicao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "previsao_entrega", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "principal_id", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_fracionado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_tempo_preparo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_tempo_realizado", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_tempo_realizado_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido_numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "produto_transferido_origem", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "quantidade", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "quantidade_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "retirada_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sem_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "senha_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sequencia", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "servico", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "servico_esperado", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "servico_percentual", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "setor_impressao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "setor_lancamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sms_codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sms_enviado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sms_enviado_data", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sms_nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sms_qtd_envio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "sobrenome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "subgrupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "subtotal", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "tempo_entrega", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "texto_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "tipo_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "titulo_especial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "total", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "total_com_servico", TipoCampoTabela.DOUBLE)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "uf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "unidade_compra", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "unidade_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "valor_unitario", TipoCampoTabela.DOUBLE)

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_acumulado_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_acumulado..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "codigo_gerente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "conv", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "cpf_cnpj", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "custo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "data_base_abertura", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "datahora_exclusao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "datahora_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "desconto_automatico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "endereco_numero", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "local_impressao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "lucro_prejuizo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "motivo_exclusao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "nome_atendente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "nome_gerente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "numero_abertura_caixa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "numero_pessoas", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "obs_endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "observacao_pedido", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "pedido_finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "quantidade", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "sem_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "sobrenome_cliente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "tipo_produto", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "total_com_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "uf", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "unidade_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "valor_unitario", TipoCampoTabela.MONETARIO)

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_acumulado", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_gerente_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_gerente..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_gerente", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_gerente", "total", TipoCampoTabela.Decimal)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_ifood_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_ifood..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "code", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "correlationid", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "createdat", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "data_importacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "empresa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "endereco_numero", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "id_pedido", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "importado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "integracao_numero_pedido", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "json", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "numero_pedido_ifood", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "numero_pedido_sistema", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "pagamento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "pagamento_online", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "pagamento_online_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "previsao_entrega", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "status", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "taxa", TipoCampoTabela.MONETARIO)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "troco_para", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_ifood_empresa_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_ifood_empresa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "data_operacao", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "fechada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "motivo", TipoCampoTabela.mediumtext)

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_empresa", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_vendas_integracao_campos()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_integracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "data_base_abertura", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "datahora_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "nome_completo_cliente", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "numero_controle_delivery", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "pedido_finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "total", TipoCampoTabela.Decimal)

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_integracao", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub mirevel_campos()
        On Error Resume Next

        _statusTexto = "Tabela mirevel..."

        superQuery += utilitarios.CriaQueryProcedure("mirevel", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "agruparpedidocartao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "atendente_cartao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "atualizar_gwlife", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "enviar_sms_fechamento", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "portaria_nao_obrigar_telefone", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "aumentarfonteobs", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "baixar_fechamentos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "balanca_modelo_etiqueta", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "balanca_modelo_etiqueta_digito", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "balcao_identificacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "balcao_msg_padrao_sms", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "base_calculo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cadastro_portaria", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "caminho_certificado", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cartao_valor_minimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "certificado_container", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "certificado_provedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "certificado_senha", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "certificado_serial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "certificado_tipo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cidtoken", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "clube_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "clube_ip", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cobrar_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "comissao_setor", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "compras_checagem", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "controle_clube", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "csc", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cupom_invertido", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "cupom_sem_impressao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "delivery_nao_obs", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "delivery_tabela_manter", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "delivery_tabela_preco", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "dividir_cupom", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "envio_fechamento_caixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "expedicao_baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "expedicao_naoobs", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "exportacao_produto", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_acerto_saldo_pendura", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_cupons", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_cupons_excluidos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_descontos_realizados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_desistencia_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_espera_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_movimento_pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_pagamentos_realizados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_posicao_estoque", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_excluidos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_abc", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_atendente_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_atendente_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_cmv", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_grupo_subgrupo_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_grupo_subgrupo_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_hora_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_hora_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_insumos_fornecedor_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_insumos_fornecedor_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_insumos_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_modulo_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_modulo_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_periodo_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_periodo_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_produtos_fracionados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_subgrupo_agrupado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_produtos_vendidos_subgrupo_listagem", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_retiradas_realizadas", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "fechamento_troco_extra", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "freepass_chave", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ifood_importacao_automatica", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ifood_merchant_id", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ifood_password", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ifood_username", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "impressora_producao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_alteracao_qtd", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_cancelamento", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_cancelamentoproducao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_expedicao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_freepass", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_motoboy", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_msg_conta", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_msg_fiscal", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_produtos_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_produtos_vendidos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "imprimir_recibo", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integra_provedor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integracao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integracao_catraca", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integracao_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integracao_fabricante", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "integracao_servidor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "leitor_checkin", TipoCampoTabela.checkbox, 1, 0, True)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "listacupons_cancelados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "listaprodutos_cancelados", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "listaprodutos_tranferidos", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "logo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "mensagem1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "mensagem2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "mensagem3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "mesa_pedir_posicao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "minuto_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "msg1_conta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "msg2_conta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "msg3_conta", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_exibir_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_expedicao_cupom", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_fechar_caixa_pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_imprimir_fechamento", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_imprimir_leiturax", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_imprimir_repique", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_pedirsenha_desconto", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nao_permitir_cadastro", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nfce_homologacao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "orcamento_baixa_estoque", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "palavra_chave", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "pedir_garcomfechamento", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "pedir_senhabalcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "pendura_aceitasaldo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "pessoas_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "pizza_maiorpreco", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "portaria_documento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "portaria_javalidado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "portaria_obrigar_entrada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "portaria_sem_geracao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "preco_zero", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "recalcular_servico_desconto", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "sempre_exibir_servico", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "senha_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "servico_manual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "tempo_entrega", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "tempo_limite_pedido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "tempo_tentativa", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ticket_barra", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "ticket_unitario", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "tipo_taxa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "titulo_show_fast", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "valor_aceitavel", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "valor_minimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "valor_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "valor_taxa", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("mirevel", "versao_sistema", TipoCampoTabela.VARCHAR, 100)

        superQuery += utilitarios.CriaQueryProcedure("mirevel", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub mirevel_app_campos()
        On Error Resume Next

        _statusTexto = "Tabela mirevel_app..."

        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "empresa", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "merchant_id", TipoCampoTabela.VARCHAR, 255, "", True)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "password", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "user_name", TipoCampoTabela.texto)

        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

End Class
