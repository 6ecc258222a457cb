' Each method creates one MySQL table's schema batch. It appends the strings returned by
' utilitarios.CriaQueryProcedure to superQuery, runs the batch through
' utilitarios.RealizaConecaoMysqlDataTable against the evrafen database, and then empties the
' buffer. Every method follows the same order: set _statusTexto, append one TABELA entry, append
' column entries (name, type, size and an optional default), append any INDEX entries, execute,
' then reset. superQuery is shared and is cleared only at the end of each method, so it must be
' empty on entry or leftover text goes out with that table's batch. On Error Resume Next in each
' method makes a failing statement be skipped instead of ending the method or raising to the
' caller.
Imports System.Data.OleDb
Imports CytaRio.Funcoes
Imports GwEnum.Enuns

Partial Public Class cls_database

#Region "Declaracoes"

#End Region

    ''' <summary>
    ''' Builds the gw_sms_compra batch: store identity, balances before and after, unit price,
    ''' quantity and total, operator, purchase time and an import flag with its own timestamp,
    ''' indexed on idloja.
    ''' </summary>
    Sub gw_sms_compra()
        ' Under On Error Resume Next, a failing CriaQueryProcedure call leaves its text out of the
        ' batch and execution carries on. A failing execute call still reaches the reset at the
        ' end, so this table's text never leaks into the next method's batch.
        On Error Resume Next

        ' The label is stored before any query text is built, so _statusTexto names this table for
        ' as long as its batch is being assembled and run.
        _statusTexto = "Tabela gw_sms_compra..."
        ' The TABELA entry passes an empty column name and size 0. It opens every batch in this
        ' file, and the column entries after it name the same table.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "", TipoCampoTabela.TABELA, 0)
        ' idloja is given size 20 here, while several other tables in this file pass 0 for their
        ' idloja column.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "idloja", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "fantasia", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "razao", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "saldo_anterior", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "saldo_atual", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "valor_unitario", TipoCampoTabela.DINHEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "qtd_compra", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "total_compra", TipoCampoTabela.DINHEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "codigo_operador", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "nome_operador", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "datahora_compra", TipoCampoTabela.DATAHORA, 0)
        ' The fifth argument "0" is this batch's only default value; the other columns pass just
        ' four arguments.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "importado", TipoCampoTabela.INTEIRO, 1, "0")
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "datahora_importado", TipoCampoTabela.DATAHORA, 0)
        ' The INDEX entry comes after the column entry it names, following the column-then-index
        ' order every method here uses.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_compra", "idloja", TipoCampoTabela.INDEX, 0)
        ' One call sends everything gathered since the last reset, so all of this table's
        ' statements go in a single round trip to the evrafen database.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The smallest indexed batch in the file has three appended strings: the table entry, idloja
    ''' as LONG size 20, and an index on idloja. All three go out in one execute call.
    ''' </summary>
    Sub gw_sms_cliente()
        On Error Resume Next

        _statusTexto = "Tabela gw_sms_cliente..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_cliente", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_cliente", "idloja", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sms_cliente", "idloja", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        ' The reset is needed even for this short batch, because the next method appends to the
        ' same buffer.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Commission-lot table indexed on numero_lote. total_parcela and guid_sessao pass explicit
    ''' sizes 2 and 100 instead of 0.
    ''' </summary>
    Sub gw_financeiro_comissao()
        On Error Resume Next

        _statusTexto = "Tabela gw_financeiro_comissao..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_comissao", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_comissao", "numero_lote", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_comissao", "total_parcela", TipoCampoTabela.INTEIRO, 2)
        ' guid_sessao is declared TEXTO with size 100, one of the few text columns here with a
        ' non-zero size.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_comissao", "guid_sessao", TipoCampoTabela.TEXTO, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_comissao", "numero_lote", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Email settings table. The message-body columns and assunto_notificacao use ALFANUMERICO,
    ''' while the titles and the other subject use TEXTO.
    ''' </summary>
    Sub gw_email_configuracao()
        On Error Resume Next

        ' The _statusTexto label is free text and differs from the table name passed to
        ' CriaQueryProcedure; only the quoted table name in the calls selects the table.
        _statusTexto = "Tabela Gw GwEmailConfiguracao..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "titulo", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "corpo_msg", TipoCampoTabela.ALFANUMERICO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "plano_conta", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "forma_recebimento", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "assunto_aviso", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "corpo_msg_aviso", TipoCampoTabela.ALFANUMERICO, 0)
        ' habilitar_notificacao and dias_notificacao are INTEIRO with size 0, unlike the size-1
        ' INTEIRO flags in other tables of this file.
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "habilitar_notificacao", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "titulo_notificacao", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "assunto_notificacao", TipoCampoTabela.ALFANUMERICO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "dias_notificacao", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_email_configuracao", "idloja", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Adds only the excluido flag to gw_historico_estoque and indexes it, so the batch holds three
    ''' strings.
    ''' </summary>
    Sub gw_historico_estoque()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwHistoricoEstoque..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_historico_estoque", "", TipoCampoTabela.TABELA, 0)
        ' excluido uses INTEIRO with size 1, the same pattern used for ativo and excluido in
        ' gw_auto_atendimento_senha.
        superQuery &= utilitarios.CriaQueryProcedure("gw_historico_estoque", "excluido", TipoCampoTabela.INTEIRO, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_historico_estoque", "excluido", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Download-count table indexed on idloja. Its idloja and qtd columns are LONG with size 0.
    ''' </summary>
    Sub gw_nfe_download()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwNfeDownload..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfe_download", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfe_download", "idloja", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfe_download", "datahora", TipoCampoTabela.DATAHORA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfe_download", "qtd", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_nfe_download", "idloja", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The only column is regime, TEXTO size 100, with default "SIMPLES NACIONAL". There is no
    ''' INDEX entry, so the batch is two strings.
    ''' </summary>
    Sub gw_empresasatende()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwEmpresasAtende..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_empresasatende", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_empresasatende", "regime", TipoCampoTabela.TEXTO, 100, "SIMPLES NACIONAL")
        ' The execute call is the same as in the other methods; only the accumulated superQuery
        ' text differs.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Self-service password table. Four INDEX entries (idloja, ativo, excluido, senha) are
    ''' appended as separate calls, each naming one column.
    ''' </summary>
    Sub gw_auto_atendimento_senha()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwAutoAtendimentoSenha..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "idloja", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "fantasia", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "razao", TipoCampoTabela.TEXTO, 0)
        ' ativo and excluido are INTEIRO size 1 and each gets its own index below.
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "ativo", TipoCampoTabela.INTEIRO, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "excluido", TipoCampoTabela.INTEIRO, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "codigo_operador", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "nome_operador", TipoCampoTabela.TEXTO, 0)
        ' senha is declared LONG, not text, and is indexed further down.
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "senha", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "datahora", TipoCampoTabela.DATAHORA, 0)
        ' Every column indexed below has its column entry appended earlier in this method, which
        ' keeps the column-then-index order.
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "idloja", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "ativo", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "excluido", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_auto_atendimento_senha", "senha", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Adds four TEXTO columns, plano1_despesa to plano4_despesa, to gw_produto_mov_insumos. No
    ''' index is appended, so the batch holds five strings.
    ''' </summary>
    Sub gw_produto_mov_insumos()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwProdutoMovInsumos..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano1_despesa", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano2_despesa", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano3_despesa", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_mov_insumos", "plano4_despesa", TipoCampoTabela.TEXTO, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Coupon-split table with idloja and a DINHEIRO desconto column, indexed on idloja.
    ''' </summary>
    Sub gw_divisao_cupom()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwDivisaoCupom..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_divisao_cupom", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_divisao_cupom", "idloja", TipoCampoTabela.LONG, 0)
        ' desconto uses DINHEIRO, the same type gw_sms_compra uses for its money columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_divisao_cupom", "desconto", TipoCampoTabela.DINHEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_divisao_cupom", "idloja", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Due-date change history. Each row holds the client, reseller and operator identity, the time
    ''' of the change, the previous and updated due dates, and qtd_dias. LONG ids pass size 20 and
    ''' text columns pass 255.
    ''' </summary>
    Sub gw_dia_vencimento_historico()
        On Error Resume Next

        _statusTexto = "Tabela Gw Dia Vencimento Historico..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "codigo_cliente", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "nome_fantasia", TipoCampoTabela.TEXTO, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "sobrenome_razao", TipoCampoTabela.TEXTO, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "revenda_id", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "revenda_fantasia", TipoCampoTabela.TEXTO, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "revenda_razao", TipoCampoTabela.TEXTO, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "operador_codigo", TipoCampoTabela.LONG, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "operador_nome_completo", TipoCampoTabela.TEXTO, 255)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "datahora", TipoCampoTabela.DATAHORA, 0)
        ' Both due-date columns use DATA, while the change moment uses DATAHORA.
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "data_vencimento_anterior", TipoCampoTabela.DATA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "qtd_dias", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "data_vencimento_atualizada", TipoCampoTabela.DATA, 0)
        ' Two INDEX entries follow: codigo_cliente and revenda_id, both defined earlier in this
        ' method.
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "codigo_cliente", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_dia_vencimento_historico", "revenda_id", TipoCampoTabela.INDEX, 0)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' DRE plan configuration table, the largest batch in the file. It has seventeen column calls
    ''' and eight INDEX entries, all sent in one execute call.
    ''' </summary>
    Sub gw_financeiro_dre_config_planos()
        On Error Resume Next

        _statusTexto = "Tabela Gw GwFinanceiroDreConfigPlanos..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "", TipoCampoTabela.TABELA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "idloja", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "excluido", TipoCampoTabela.INTEIRO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "datahora", TipoCampoTabela.DATAHORA, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "codigo_operador", TipoCampoTabela.LONG, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "nome_operador", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "titulo", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "categoria", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano1", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano2", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano3", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano4", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "chave", TipoCampoTabela.TEXTO, 0)
        ' chave_pai is the only text column in this batch with an explicit size, 200; the other
        ' TEXTO columns pass 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "chave_pai", TipoCampoTabela.TEXTO, 200)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "pai", TipoCampoTabela.INTEIRO, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "pai", TipoCampoTabela.INTEIRO, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "setor_financeiro", TipoCampoTabela.TEXTO, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "operador", TipoCampoTabela.TEXTO, 0)
        ' The eight index entries cover idloja, excluido, titulo, categoria and plano1 to plano4,
        ' one column per call.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "idloja", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "excluido", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "titulo", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "categoria", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano1", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano2", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano3", TipoCampoTabela.INDEX, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config_planos", "plano4", TipoCampoTabela.INDEX, 0)
        ' The whole batch, column and index entries together, goes to evrafen in this single call
        ' before the reset below clears the buffer.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        superQuery = ""

    End Sub

End Class
