' Builds, for several financial and cash-register tables, a batch of query fragments by calling
' utilitarios.CriaQueryProcedure once per table marker, column definition and column alteration,
' and concatenates the results onto the shared superQuery string. Each routine then sends that
' batch in one call to utilitarios.RealizaConecaoMysqlDataTable and clears the string. Every
' routine keeps the same order: set _statusTexto to a progress label, request the TABELA fragment
' with an empty column name, request one fragment per typed column, request ALTERCAMPO fragments
' for some columns, execute, reset. Apart from calls on utilitarios, the only class state these
' routines touch is superQuery and _statusTexto. Each runs under On Error Resume Next, so a
' failing step does not stop the steps after it.
Imports MySql.Data.MySqlClient
Imports GwEnum.Enuns

Partial Public Class cls_database

#Region " Declarações"


#End Region

#Region "Financeiro"

    ''' <summary>
    ''' Assembles the fragments for gw_pagamento_caixa: the table marker, nine typed columns, and
    ''' ALTERCAMPO requests for four of them, then executes them as one batch. superQuery is
    ''' appended to with &amp;= rather than assigned, so any text left in it by an earlier routine
    ''' that did not reach its reset would be sent along with this batch.
    ''' </summary>
    Sub GwPagamentosCaixa()
        ' Under On Error Resume Next, an exception in any CriaQueryProcedure call or in the
        ' execution call skips only that statement and execution resumes at the next line. As a
        ' result, superQuery is still reset at the end even if sending failed, and a batch may be
        ' sent with some fragments missing.
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 01/07/2013                                                 *
        '*  FINALIDADE.................: CRIA a tabela pagamentos
        '******************************************************************************************
        _statusTexto = "Tabela Gw GwPagamentosCaixa..."

        ' The TABELA request comes first and passes an empty column name, so the table-level
        ' fragment precedes every column fragment in the concatenated batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "", TipoCampoTabela.TABELA)
        ' INTEIRO columns pass no size argument, while the VARCHAR and DOUBLE calls below pass one
        ' as the fourth argument: 100 for the text columns and 20 for the two account-number
        ' columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "financeiro_fechamentos", TipoCampoTabela.INTEIRO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "guid", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "banco", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "plano_despesas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "plano_despesas_descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "plano_receitas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "plano_receitas_descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_conta_debito", TipoCampoTabela.DOUBLE, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_conta_credito", TipoCampoTabela.DOUBLE, 20)

        ' ALTERCAMPO fragments are requested only after every column fragment for the table. Only
        ' a subset of the columns is included: financeiro_fechamentos, guid and the two
        ' account-number columns, and none of the bank or plan columns.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "financeiro_fechamentos", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "guid", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_conta_debito", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pagamento_caixa", "numero_conta_credito", TipoCampoTabela.ALTERCAMPO)

        ' All fragments go to the evrafen database in one call. Every routine in this region
        ' uses the KEEP connection mode.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        ' Clearing the accumulator keeps the next routine's batch from repeating this table's
        ' fragments. Because of On Error Resume Next, it runs even after a failed execution.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Same sequence as the previous routine, for gw_preconciliacao: the marker, two typed columns,
    ''' then five ALTERCAMPO requests.
    ''' </summary>
    Sub gw_preconciliacao()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 01/07/2013                                                 *
        '*  FINALIDADE.................: CRIA a tabela gw_preconciliacao
        '******************************************************************************************
        _statusTexto = "Tabela Gw GwPreconciliacao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "financeiro_fechamentos", TipoCampoTabela.INTEIRO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "guid", TipoCampoTabela.VARCHAR, 100)

        ' This call passes True as a sixth argument and leaves the fourth and fifth empty, so
        ' those Optional parameters take their declared defaults. The same flag pattern appears in
        ' gw_abertura_caixa and, on a typed column, in gw_financeiro_preconciliacao.
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "financeiro_fechamentos", TipoCampoTabela.ALTERCAMPO, , , True)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "guid", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "descricao_pag", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "tipo_pag", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_preconciliacao", "financeiro_fechamentos", TipoCampoTabela.ALTERCAMPO)


        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the batch for gw_integracao_error, whose columns hold store identity, two date-time
    ''' values, two LONGTEXT bodies, a guid and an order number. It then sends and clears the batch
    ''' like the routines before it.
    ''' </summary>
    Sub GwIntegracaoErro()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 01/07/2013                                                 *
        '*  FINALIDADE.................: CRIA a tabela GwIntegracaoErro
        '******************************************************************************************
        _statusTexto = "Tabela Gw GwIntegracaoErro..."

        ' The table name literal is spelled gw_integracao_error and is repeated in each of the
        ' fourteen calls of this routine, this one included, so renaming the table means editing
        ' all of them.
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "idloja", TipoCampoTabela.DOUBLE, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "razao", TipoCampoTabela.VARCHAR, 100)
        ' datahora uses TipoCampoTabela.DATA while data_base uses DATE; these are distinct enum
        ' members, and only data_base is listed again for ALTERCAMPO below.
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "datahora", TipoCampoTabela.DATA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "data_base", TipoCampoTabela.DATE)
        ' pedido and retorno are LONGTEXT and, like the DATA and DATE columns, pass no size
        ' argument.
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "pedido", TipoCampoTabela.LONGTEXT)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "retorno", TipoCampoTabela.LONGTEXT)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "guid", TipoCampoTabela.VARCHAR, 200)
        ' numero_pedido, like idloja, is declared DOUBLE with size 20. Both are among the four
        ' columns requested again with ALTERCAMPO below.
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "numero_pedido", TipoCampoTabela.DOUBLE, 20)

        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "idloja", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "data_base", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "guid", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_integracao_error", "numero_pedido", TipoCampoTabela.ALTERCAMPO)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the batch for gw_financeiro_preconciliacao: six typed columns followed by six
    ''' ALTERCAMPO requests.
    ''' </summary>
    Sub gw_financeiro_preconciliacao()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 01/07/2013                                                 *
        '*  FINALIDADE.................: CRIA a tabela gw_financeiro_preconciliacao
        '******************************************************************************************
        _statusTexto = "Tabela Gw GwFinanceiroPreConciliacao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_receitas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_receitas_descricao", TipoCampoTabela.VARCHAR, 100)
        ' Here the True sixth argument is given on the INTEIRO column definition itself, not on an
        ' ALTERCAMPO call as in gw_preconciliacao and gw_abertura_caixa. Fragments follow call
        ' order, so this one sits between the receitas and despesas column fragments.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "financeiro_fechamentos", TipoCampoTabela.INTEIRO, , , True)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_despesas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_despesas_descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "guid", TipoCampoTabela.VARCHAR, 100)

        ' The ALTERCAMPO requests name columns in a different order from the definitions above;
        ' their fragments are concatenated exactly in call order.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_despesas_codigo", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "plano_receitas_codigo", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "financeiro_fechamentos", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "guid", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "fantasia", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_preconciliacao", "razao", TipoCampoTabela.ALTERCAMPO)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds the largest batch in the region, for gw_abertura_caixa: the table marker, forty-five
    ''' column definitions and five ALTERCAMPO requests, all sent in one execution.
    ''' </summary>
    Sub gw_abertura_caixa()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 05/02/2013                                                 
        '*  FINALIDADE.................: Estrutura da Tabela gw_aberturas_de_caixa                   
        '******************************************************************************************

        _statusTexto = "Tabela Gw GwAberturaCaixa..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "", TipoCampoTabela.TABELA)
        ' The monetary and total columns are DOUBLE with no size argument. The identifier columns
        ' codigo_operador_financeiro and idloja_destino are also DOUBLE but pass 20.
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "troco_abertura", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "troco_fechamento", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "troco_diferenca", TipoCampoTabela.DOUBLE)

        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "venda_bruta", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "venda_desconto", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "venda_liquida", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendura_credito", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "servico", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "taxa_entrega", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "servico_total", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "repique", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "repique_manual", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "repique_total", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "vendas_outras_resultado", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "faturamento_bruto", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pagamentos", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "retiradas", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendura_debito", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "cortesia", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "faturamento_liquido", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "bordero", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "resultado", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_liquido", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "faturamento_pagamento_retiradas", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "resultado_financeiro", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "codigo_operador_financeiro", TipoCampoTabela.DOUBLE, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "nome_operador_financeiro", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_datahora", TipoCampoTabela.DATA)
        ' BOOLEAN columns pass a fourth argument: 1 for conciliado and baixa_estoque, and 0 for
        ' exportado. How that value is used is decided inside CriaQueryProcedure.
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "conciliado", TipoCampoTabela.BOOLEAN, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "conciliado_data", TipoCampoTabela.DATA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_fechamentos", TipoCampoTabela.INTEIRO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_fechamentos_numero_caixa", TipoCampoTabela.INTEIRO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "idloja_destino", TipoCampoTabela.DOUBLE, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "fantasia_destino", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "razao_destino", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendente_mesa", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendente_delivery", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendente_balcao", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "pendente_total", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "baixa_estoque", TipoCampoTabela.BOOLEAN, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_bruto", TipoCampoTabela.DOUBLE)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "exportado", TipoCampoTabela.BOOLEAN, 0)

        ' The three ftp columns are the only calls in this region that supply a fifth argument, 0,
        ' after a fourth argument of 1.
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "ftp1", TipoCampoTabela.BOOLEAN, 1, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "ftp2", TipoCampoTabela.BOOLEAN, 1, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "ftp3", TipoCampoTabela.BOOLEAN, 1, 0)

        ' financeiro_fechamentos is defined above as INTEIRO without the flag, and is requested
        ' again here with ALTERCAMPO and the True sixth argument, first among the five
        ' alterations.
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "financeiro_fechamentos", TipoCampoTabela.ALTERCAMPO, , , True)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "idloja_destino", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "conciliado_data", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "baixa_estoque", TipoCampoTabela.ALTERCAMPO)
        superQuery &= utilitarios.CriaQueryProcedure("gw_abertura_caixa", "exportado", TipoCampoTabela.ALTERCAMPO)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds the two receitas plan columns and a BOOLEAN pendente_exportacao column to
    ''' gw_formas_recebimento, with a single ALTERCAMPO request for that flag.
    ''' </summary>
    Sub gw_formas_recebimento()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 05/02/2013                                                 
        '*  FINALIDADE.................: Estrutura da Tabela gw_formas_recebimento
        '******************************************************************************************

        _statusTexto = "Tabela Gw GwFormasRecebimento..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_formas_recebimento", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano_receitas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_formas_recebimento", "plano_receitas_descricao", TipoCampoTabela.VARCHAR, 100)

        superQuery &= utilitarios.CriaQueryProcedure("gw_formas_recebimento", "pendente_exportacao", TipoCampoTabela.BOOLEAN, 1)

        superQuery &= utilitarios.CriaQueryProcedure("gw_formas_recebimento", "pendente_exportacao", TipoCampoTabela.ALTERCAMPO)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Requests the two despesas and two receitas plan columns for gw_fornecedores and makes no
    ''' ALTERCAMPO requests, so the batch holds only the marker and four definitions.
    ''' </summary>
    Sub gw_fornecedores()
        On Error Resume Next
        '******************************************************************************************
        '*  FINALIDADE.................: Estrutura da Tabela gw_fornecedores
        '******************************************************************************************

        _statusTexto = "Tabela Gw GwFornecedores..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_fornecedores", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_fornecedores", "plano_despesas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_fornecedores", "plano_despesas_descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_fornecedores", "plano_receitas_codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_fornecedores", "plano_receitas_descricao", TipoCampoTabela.VARCHAR, 100)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' The smallest routine: it adds financeiro_dre_previsto as a DOUBLE with no size to
    ''' gw_planodespesa, then executes and clears the batch.
    ''' </summary>
    Sub gw_planodespesa()
        On Error Resume Next
        '******************************************************************************************
        '*  DATA DA ULTIMA ATUALIZAÇÃO.: 09/08/2011                                                 *
        '*  FINALIDADE.................: Estrutura da Tabela gw_planodespesa
        '******************************************************************************************

        _statusTexto = "Tabela Gw GwPlanoDespesa..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_planodespesa", "", TipoCampoTabela.TABELA)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planodespesa", "financeiro_dre_previsto", TipoCampoTabela.DOUBLE)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.KEEP, , "evrafen")
        ' As in every routine here, the reset is the last step, leaving superQuery empty for
        ' whatever builds the next batch.
        superQuery = ""
    End Sub

#End Region

End Class
