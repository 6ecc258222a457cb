' Defines the MySQL schema for six tables by assembling schema fragments and sending them to the
' database, one table per method, inside the partial cls_database class. Each method sets the
' shared _statusTexto, appends one fragment per table, column or index to the shared superQuery
' string through utilitarios.CriaQueryProcedure, runs the whole accumulated text with a single
' call to utilitarios.RealizaConecaoMysqlDataTable, then empties superQuery. Because every method
' only appends with +=, each one depends on superQuery being empty when it starts. On Error Resume
' Next in every method means a failing step is skipped rather than stopping the method or reaching
' the caller.
Imports MySql.Data.MySqlClient

Partial Public Class cls_database

    ''' <summary>
    ''' Builds the gw_produto_selecao_app table with an export-pending flag and two ordering
    ''' columns, and indexes the flag.
    ''' </summary>
    Sub gw_produto_selecao_app()
        ' Any error, including one raised by the database call, moves on to the next statement, so
        ' the reset of superQuery at the end still runs.
        On Error Resume Next
        ' _statusTexto is a shared field; the text set here stays until the next method overwrites
        ' it.
        _statusTexto = "Tabela Gw GwAberturaCaixa..."
        ' The first fragment of every method passes gwTabela with an empty column name and 0, and
        ' is appended before any column or index fragment for that table.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "", GwEnum.Enuns.TipoCampoTabela.gwTabela, 0, "")
        ' Column fragments pass the table name, the column, a type, a number paired with that type
        ' and a value; here gwInteiro is paired with 1 and the value 1.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 1, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 1, 1)
        ' Both ordering columns are paired with 0 and given the value 9999.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "ordem_titulo", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 0, 9999)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "ordem_item", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 0, 9999)
        ' Index fragments pass gwChaveIndice with 0 and "" and come after the column they name has
        ' already been appended.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_selecao_app", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        ' The whole batch goes to the database in one call, so every fragment appended above is
        ' part of the same text.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        ' Clearing the shared buffer keeps this table's fragments out of the text the next method
        ' sends.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the gw_exportacao_solicitacao table with a scheduling date-time and a 100-wide guid,
    ''' and indexes both columns.
    ''' </summary>
    Sub gw_exportacao_solicitacao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwExportacaoSolicitacao..."
        ' Table fragment first, then columns, then indexes, the same order used by every method
        ' here.
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "", GwEnum.Enuns.TipoCampoTabela.gwTabela, 0, "")
        ' gwDataHora columns are paired with 0 and an empty value unless a date string is
        ' supplied, as in gw_financeiro_contas.
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "data_agendamento", GwEnum.Enuns.TipoCampoTabela.gwDataHora, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "guid", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        ' Two separate gwChaveIndice fragments give guid and data_agendamento one index each.
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "guid", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_solicitacao", "data_agendamento", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_fidelidade, the widest table here, holding store, customer, purchase, cashback
    ''' point, voucher, order, attendant, deletion and manager columns, then indexes seven of them.
    ''' </summary>
    Sub gw_fidelidade()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFidelidade..."
        ' The table fragment must come before the thirty column fragments that follow it in the
        ' same batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "", GwEnum.Enuns.TipoCampoTabela.gwTabela    , 0, "")
        ' gwDecimal columns are paired with 20 here, while codigo_cliente, codigo_atendente and
        ' codigo_gerente pass 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "idloja", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 20, "")
        ' gwVarchar columns paired with 0, such as the name columns, differ from those given an
        ' explicit 100 or 10.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "nome_fantasia", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "razao_social", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "codigo_cliente", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "nome_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "sobrenome_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "nome_completo_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        ' cpf_cnpj_cliente is paired with 100 and is indexed further down.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "cpf_cnpj_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "ddd_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 10, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "telefone_cliente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 10, "")
        ' gwFloat columns, including the three cashback point columns, are always paired with 0
        ' and an empty value.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "valor_compra", GwEnum.Enuns.TipoCampoTabela.gwFloat  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "tipo_operacao", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "pontos_cashback_credito", GwEnum.Enuns.TipoCampoTabela.gwFloat  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "pontos_cashback_debito", GwEnum.Enuns.TipoCampoTabela.gwFloat  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "pontos_cashback_saldo", GwEnum.Enuns.TipoCampoTabela.gwFloat  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "numero_voucher", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "id_fidelidade", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "app_fidelidade", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "numero_fechamento", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 20, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "numero_pedido", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 20, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "data_base", GwEnum.Enuns.TipoCampoTabela.gwData  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "datahora_pedido", GwEnum.Enuns.TipoCampoTabela.gwDataHora  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "codigo_atendente", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "nome_atendente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        ' finalizado and excluido are integer columns paired with 1 and given the value 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "finalizado", GwEnum.Enuns.TipoCampoTabela.gwInteiro  , 1, 0)
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "excluido", GwEnum.Enuns.TipoCampoTabela.gwInteiro  , 1, 0)
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "datahora_exclusao", GwEnum.Enuns.TipoCampoTabela.gwDataHora  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "motivo_exclusao", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "codigo_gerente", GwEnum.Enuns.TipoCampoTabela.gwDecimal  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "nome_gerente", GwEnum.Enuns.TipoCampoTabela.gwVarchar  , 0, "")
        ' envio_pendente is the only gw_fidelidade flag given the value 1 rather than 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "envio_pendente", GwEnum.Enuns.TipoCampoTabela.gwInteiro  , 1, 1)
        ' The seven indexed columns are idloja, codigo_cliente, cpf_cnpj_cliente, data_base,
        ' finalizado, excluido and envio_pendente, each with its own gwChaveIndice fragment.
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "idloja", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "codigo_cliente", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "cpf_cnpj_cliente", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "data_base", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "finalizado", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "excluido", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_fidelidade", "envio_pendente", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice  , 0, "")
        ' All column and index fragments for gw_fidelidade are sent together in this single call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        ' The reset runs even when the call above fails, because On Error Resume Next continues to
        ' it.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_financeiro_numero_lote with only a 100-wide guid column and its index, then also
    ''' issues a separate statement outside the shared batch.
    ''' </summary>
    Sub gw_financeiro_numero_lote()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroNumeroLote..."
        ' The table fragment still opens the batch even though the table gets a single column.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_numero_lote", "" , GwEnum.Enuns.TipoCampoTabela.gwTabela , 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_numero_lote", "guid", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        ' This index fragment is part of the batch; the CREATE INDEX statement after the reset is
        ' separate from it.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_numero_lote", "guid", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        ' superQuery is cleared before the asynchronous call, which is given its own literal text
        ' and does not read the buffer.
        superQuery = ""
        ' Unlike the other methods, this also runs one statement asynchronously, using the stored
        ' connection type and store id. MySQL rejects CREATE INDEX when an index of that name
        ' already exists, and On Error Resume Next hides that rejection.
        utilitarios.RealizaConecaoMysqlDataTableAsync("CREATE INDEX guid on gw_financeiro_numero_lote (guid)", localConexao, _idLojaBd)
    End Sub

    ''' <summary>
    ''' Builds gw_financeiro_livrocaixa with a guid, chart-of-accounts text columns, an issue date
    ''' and parent/child plan columns, indexing guid, plano_conta_codigo and data_emissao.
    ''' </summary>
    Sub gw_financeiro_livrocaixa()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroLivrocaixa..."
        ' The method opens with the table fragment just like the others.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","", GwEnum.Enuns.TipoCampoTabela.gwTabela, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","guid", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_conta_codigo", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_conta_descricao", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_conta_concatenado", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_conta_grupo", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        ' gwData columns, such as data_emissao, pass 0 and an empty value here.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","data_emissao", GwEnum.Enuns.TipoCampoTabela.gwData, 0, "")
        ' plano_pai is a gwDecimal paired with 0 in this table but with 20 in
        ' gw_financeiro_contas.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_pai", GwEnum.Enuns.TipoCampoTabela.gwDecimal, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_filho", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        ' The three index fragments follow all column fragments, so each indexed column is already
        ' defined earlier in the batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","guid", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","plano_conta_codigo", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_livrocaixa","data_emissao", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_financeiro_contas with chart-of-accounts, guid, advance-payment, email, batch
    ''' number, notification and creditor/debtor columns, then indexes six of them.
    ''' </summary>
    Sub gw_financeiro_contas()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroContas..."
        ' The table fragment is the first of the thirty-five fragments this method appends.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "", GwEnum.Enuns.TipoCampoTabela.gwTabela, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_conta_codigo", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_conta_descricao", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_conta_concatenado", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_conta_grupo", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "guid", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        ' financeiro_fechamentos is a gwVarchar paired with 0 and is also indexed below.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "financeiro_fechamentos", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 0, "")
        ' plano_pai and plano_filho keep different types here: plano_pai is a gwDecimal paired
        ' with 20, while plano_filho is a gwVarchar paired with 100.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_pai", GwEnum.Enuns.TipoCampoTabela.gwDecimal, 20, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_filho", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "desconto_original", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        ' plano_chave is the only column here paired with 500, and it is indexed below.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_chave", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 500, "")
        ' antecipada, antecipada_finalizada and email_gerado are integer flags paired with 1 and
        ' given an empty value, unlike the 0 or 1 values used in gw_fidelidade.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 1, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_finalizada", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 1, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_lote", GwEnum.Enuns.TipoCampoTabela.gwDecimal, 20, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_desconto", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_porcentagem", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_liquido", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_data", GwEnum.Enuns.TipoCampoTabela.gwData, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_bruto", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada_adicional", GwEnum.Enuns.TipoCampoTabela.gwFloat, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "email_gerado", GwEnum.Enuns.TipoCampoTabela.gwInteiro, 1, "")
        ' Unlike most date columns, email_datahora_envio and vencimento_software are given a
        ' literal date string in place of an empty value.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "email_datahora_envio", GwEnum.Enuns.TipoCampoTabela.gwDataHora, 0, "2011-01-01 01:01:01")
        ' email_erro is the only gwTexto column in this file, paired with 0 and an empty value.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "email_erro", GwEnum.Enuns.TipoCampoTabela.gwTexto, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "numero_lote", GwEnum.Enuns.TipoCampoTabela.gwDecimal, 20, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "vencimento_software", GwEnum.Enuns.TipoCampoTabela.gwData, 0, "2011-01-01")
        ' boleto_ocorrencia is a varchar column given the string "0" as its value.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "boleto_ocorrencia", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 100, "0")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "notificacao", GwEnum.Enuns.TipoCampoTabela.gwDataHora, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "notificacao_a_vencer", GwEnum.Enuns.TipoCampoTabela.gwData, 0, "")
        ' cnpj_credordevedor is paired with 255 and is indexed at the end of the batch.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "cnpj_credordevedor", GwEnum.Enuns.TipoCampoTabela.gwVarchar, 255, "")
        ' Six gwChaveIndice fragments follow the columns: plano_conta_codigo, guid,
        ' financeiro_fechamentos, plano_chave, antecipada and cnpj_credordevedor.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_conta_codigo", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "guid", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "financeiro_fechamentos", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "plano_chave", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "antecipada", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_contas", "cnpj_credordevedor", GwEnum.Enuns.TipoCampoTabela.gwChaveIndice, 0, "")
        ' Every fragment appended in this method goes out together in this one call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery)
        ' Emptying the buffer leaves superQuery ready for whichever schema method runs next.
        superQuery = ""
    End Sub


End Class
