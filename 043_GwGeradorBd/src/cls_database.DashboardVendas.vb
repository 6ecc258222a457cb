' Builds and runs the setup script for seven tables in the MySQL database "evrafen":
' gw_balcao_temp, gw_banco, gw_financeiro_ofx and four gw_dashboard_vendas_* tables. Each public
' sub does the same four steps. It sets _statusTexto, appends one CriaQueryProcedure result for
' the table and then one for each field to the class-level string superQuery, sends that whole
' string through RealizaConecaoMysqlDataTable, and then clears superQuery. Because superQuery is
' appended to with += and not assigned, each sub depends on it being empty on entry. Each sub also
' leaves it empty on exit, so one table's text is not resent with the next. On Error Resume Next
' in every sub means a failing step is skipped and the sub carries on instead of stopping.
Imports CytaRio.Funcoes

Partial Public Class cls_database

    ''' <summary>
    ''' Builds seven CriaQueryProcedure results for gw_balcao_temp: one table entry and six field
    ''' entries, with the last one reusing a name from above. All seven are concatenated into
    ''' superQuery before the single send.
    ''' </summary>
    Public Sub gw_balcao_temp()
        ' If a CriaQueryProcedure call throws, its += assignment does not complete and superQuery
        ' keeps its earlier text, so the script is sent without that entry. A failing send still
        ' falls through to the reset at the end.
        On Error Resume Next
        ' The status text is set before any work, so any reader of _statusTexto sees this table
        ' for the whole time the script is being built and sent.
        _statusTexto = "Tabela Gw GwBalcaoTemp..."
        ' The table-level entry passes an empty field name with tpTabela and comes ahead of the
        ' field entries that name the same table. Any text already in superQuery at this point
        ' would go out in the same call.
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        ' tpChar fields in this table pass size 1. The other types pass 0, and how that 0 is used
        ' is decided inside CriaQueryProcedure.
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_pronto", GwEnum.Enuns.TipoCampoTabela.tpChar, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_datahora", GwEnum.Enuns.TipoCampoTabela.tpDateTime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_nome_operador", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_novo", GwEnum.Enuns.TipoCampoTabela.tpChar, 1, "", False)
        ' Reuses painel_pronto, declared above as tpChar, this time with tpBigInt and size 0.
        ' Every sub in this class ends its list with tpBigInt entries on names it has already
        ' declared.
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_temp", "painel_pronto", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' The whole accumulated script goes to the "evrafen" database in a single call. Nothing
        ' before this line touches the database.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        ' Clearing the shared buffer here keeps this table's text out of the next sub's script.
        ' Because of On Error Resume Next, this line runs even when the send above fails.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine calls go into the script for gw_banco: one table entry, seven distinct field names, and
    ''' one tpBigInt entry on a name that was already declared.
    ''' </summary>
    Public Sub gw_banco()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwBanco..."
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "agencia_conta", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "codigo_transmissao", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "convenio", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "modalidade", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "banco_homologado", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "banco_homologado_numero", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        ' local_pagamento is the only field in this file that passes a default value, given as the
        ' fifth argument, and its size is 100. Every other field here passes an empty string and
        ' size 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "local_pagamento", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "PAGAVEL EM QUALQUER AGENCIA BANCARIA", False)
        ' agencia_conta, declared above as tpVarchar, is the only name that this sub repeats with
        ' tpBigInt.
        superQuery += utilitarios.CriaQueryProcedure("gw_banco", "agencia_conta", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' Any error from this call is suppressed by On Error Resume Next, so the caller sees a
        ' failure only through whatever RealizaConecaoMysqlDataTable reports by itself.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' The largest script in the file, with thirty calls: one table entry, twenty-one field entries
    ''' and eight tpBigInt entries on names declared earlier. All of them are concatenated before
    ''' the single send.
    ''' </summary>
    Public Sub gw_financeiro_ofx()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroOfx..."
        ' Same ordering rule as in the other subs: the tpTabela entry with an empty field name
        ' goes first.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "idloja", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "fantasia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "razao", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_base", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_hora", GwEnum.Enuns.TipoCampoTabela.tpDateTime, 0, "", False)
        ' excluido and conciliado are one-character tpChar fields, sized 1 like the tpChar fields
        ' of gw_balcao_temp.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "excluido", GwEnum.Enuns.TipoCampoTabela.tpChar, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "conciliado", GwEnum.Enuns.TipoCampoTabela.tpChar, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_conciliado", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_hora_conciliado", GwEnum.Enuns.TipoCampoTabela.tpDateTime, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "guid", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "nome_operador", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "checksum", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "credor_devedor", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_compensacao", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        ' valor uses tpMoney, the same type given to valor and pessoa_valor in the dashboard
        ' tables below.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "setor_financeiro", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "banco_agencia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "banco_conta", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "banco_nome", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "banco_agencia_conta", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        ' Eight names from the list above are repeated with tpBigInt: idloja, data_base, excluido,
        ' conciliado, data_conciliado, guid, setor_financeiro and banco_agencia_conta. The other
        ' thirteen fields appear only once.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "idloja", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_base", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "excluido", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "conciliado", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "data_conciliado", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "guid", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "setor_financeiro", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_ofx", "banco_agencia_conta", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' The thirty-entry string goes out in one call, so a failure here affects the whole
        ' table's script rather than a single field.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        ' The reset keeps the thirty entries from being prefixed to the next table's script.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fourteen calls for gw_dashboard_vendas_modulo. The field list is the store fields idloja,
    ''' fantasia and razao, then data_base, the grouping column modulo, the totals valor, pessoa_qtd
    ''' and pessoa_valor, and guid. The setor table uses the same order with setor as its grouping
    ''' column.
    ''' </summary>
    Public Sub gw_dashboard_vendas_modulo()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwDashboardVendasModulo..."
        ' The table entry comes first here too. All sizes in this sub are 0, unlike the setor and
        ' dia subs, which pass explicit sizes.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "idloja", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "fantasia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "razao", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "data_base", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "modulo", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "pessoa_qtd", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "pessoa_valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "guid", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        ' The tpBigInt entries name idloja, data_base, guid and the grouping column modulo, all
        ' declared above with other types.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "idloja", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "data_base", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "guid", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_modulo", "modulo", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' Same single send to "evrafen" as the other subs, followed by the reset.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fifteen calls for gw_dashboard_vendas_atendente. Unlike the modulo, setor and dia tables, no
    ''' razao field is declared here. The grouping is by codigo_atendente, with nome_atendente
    ''' stored beside it.
    ''' </summary>
    Public Sub gw_dashboard_vendas_atendente()
        On Error Resume Next
        ' This status string does not spell out the table name in full, so searching status text
        ' for the full table name will not find it.
        _statusTexto = "Tabela Gw GwDashBoardVendasAtende..."
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "idloja", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "fantasia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "data_base", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "codigo_atendente", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "codigo_atendente", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "nome_atendente", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "pessoa_qtd", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "pessoa_valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "guid", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "idloja", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "data_base", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "guid", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        ' codigo_atendente is repeated with tpBigInt, alongside idloja, data_base and guid,
        ' matching the four-name tpBigInt group of the modulo and setor subs.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_atendente", "codigo_atendente", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' Every entry built above, including repeated names, is sent together in this one call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fourteen calls for gw_dashboard_vendas_setor, with the same field order as the modulo table.
    ''' This sub passes explicit sizes where the modulo and atendente subs pass 0.
    ''' </summary>
    Public Sub gw_dashboard_vendas_setor()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwDashboardVendasSetor..."
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        ' Size 20 is passed with tpInt and 100 with each tpVarchar field. How each size is applied
        ' depends on CriaQueryProcedure for that type.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "idloja", GwEnum.Enuns.TipoCampoTabela.tpInt, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "fantasia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "razao", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "data_base", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "setor", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "pessoa_qtd", GwEnum.Enuns.TipoCampoTabela.tpInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "pessoa_valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        ' guid is sized 100 here, while the modulo, atendente and OFX subs pass 0 for the same
        ' tpVarchar guid field.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "guid", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "idloja", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "data_base", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "guid", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        ' setor is the grouping column repeated with tpBigInt, as modulo and codigo_atendente are
        ' in the two subs above.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_setor", "setor", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fourteen calls for gw_dashboard_vendas_dia, using the same store fields and totals as the
    ''' setor table. Two day columns take the place of a single grouping column.
    ''' </summary>
    Public Sub gw_dashboard_vendas_dia()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwDashboardVendasDia..."
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "", GwEnum.Enuns.TipoCampoTabela.tpTabela, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "idloja", GwEnum.Enuns.TipoCampoTabela.tpInt, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "fantasia", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "razao", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "data_base", GwEnum.Enuns.TipoCampoTabela.tpDate, 0, "", False)
        ' dia_texto is stored as tpVarchar with size 100, and dia just below is stored as tpInt
        ' with size 20.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "dia_texto", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "dia", GwEnum.Enuns.TipoCampoTabela.tpInt, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        ' pessoa_qtd passes size 20 here, while the modulo and atendente tables pass 0 for the
        ' same tpInt field.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "pessoa_qtd", GwEnum.Enuns.TipoCampoTabela.tpInt, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "pessoa_valor", GwEnum.Enuns.TipoCampoTabela.tpMoney, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "guid", GwEnum.Enuns.TipoCampoTabela.tpVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "idloja", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "data_base", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)
        ' Only three names are repeated with tpBigInt here: idloja, data_base and guid. Neither
        ' day column is among them, unlike the grouping column of the other dashboard subs.
        superQuery += utilitarios.CriaQueryProcedure("gw_dashboard_vendas_dia", "guid", GwEnum.Enuns.TipoCampoTabela.tpBigInt, 0, "", False)

        ' As in every sub, this is the only database access, and it sends the fourteen entries in
        ' one string.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        ' This leaves superQuery empty for whichever sub runs next, and the reset runs even if the
        ' send above raised an error.
        superQuery = ""
    End Sub
End Class
