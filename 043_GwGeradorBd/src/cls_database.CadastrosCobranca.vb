' Builds and runs the MySQL schema definitions for six tables: an hourly charge table, two lookup
' lists, a financial simulator, billing settings and a log. Each public method follows the same
' sequence. It sets _statusTexto, then appends text returned by utilitarios.CriaQueryProcedure to
' the class field superQuery: the table call first, then columns, then indexes. It passes the
' whole batch to utilitarios.RealizaConecaoMysqlDataTable in a single call and finally clears
' superQuery. The methods do not call each other and can run in any order, provided superQuery is
' empty when each one starts.
Imports MySql.Data.MySqlClient
Partial Public Class cls_database

    'status


    Public Sub gw_cadastro_tabela_hora()
        ' With On Error Resume Next, an exception from any CriaQueryProcedure call or from the
        ' execution call is swallowed and the next statement runs. A failed fragment just drops
        ' that piece from the batch, and the method still reaches the reset at the end. Callers
        ' never receive an error, so the database itself is the only place to check whether the
        ' table came out as expected.
        On Error Resume Next
        ' The status text is set before any query text is built, so it names this table for the
        ' whole run, including when errors are skipped.
        _statusTexto = "Tabela gw_cadastro_tabela_hora..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        'adiciona campos
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        ' fantasia and razao are declared as CARACTERE next to idloja in every table of this file
        ' except gw_financeiro_loggw.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "fantasia", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "razao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' In this file the fourth argument is 0 for every CARACTERE, INTEIRO, DATA, DATAHORA,
        ' TEXTO and MONETARIO field, and non-zero values appear only on BOOLEANO fields. Match the
        ' existing calls when adding a new boolean column.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "titulo", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        ' minutos is INTEIRO, so it holds whole numbers only. A duration of one and a half hours
        ' must be stored as 90.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "minutos", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "tipo_cobranca", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' valor is MONETARIO, the same type used for every amount and percentage in
        ' gw_financeiro_simulador.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        ' codigo_operador and nome_operador are declared as a pair in the first four tables of
        ' this file, one INTEIRO and one CARACTERE.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "nome_operador", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        ' This table and the two lookup tables type their datahora column as DATA, while
        ' gw_financeiro_cobranca_config and gw_financeiro_loggw use DATAHORA for their date
        ' fields. The types are separate enum members, so keep the distinction when copying a
        ' column between tables.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "datahora", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)

        'indices
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "idloja", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        ' Index calls reuse the column names declared above and pass ISINDEX as the type. They sit
        ' after all column fragments, so in the batch each index follows its column's definition.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "excluido", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_tabela_hora", "titulo", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        ' Clearing superQuery is what keeps batches separate. Every method appends with &= rather
        ' than assigning, so without this reset the next method would resend this table's whole
        ' definition ahead of its own. Under On Error Resume Next this line still runs when the
        ' execution call fails.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the sex lookup table as one batch of 16 fragments: the table call, 11 columns and 4
    ''' index calls, all sent in the single execution call further down.
    ''' </summary>
    Public Sub gw_cadastro_sexo()
        On Error Resume Next
        _statusTexto = "Tabela gw_cadastro_sexo..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        'adiciona campos
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "fantasia", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "razao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "nome_operador", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "datahora", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)

        ' sexo is the only column specific to this table. Everything else is the store, operator,
        ' timestamp and exclusion scaffolding shared with gw_cadastro_onde_conheceu.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "sexo", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' excluido is a BOOLEANO flag that is also indexed below. Its placement after sexo only
        ' changes its position in the batch text.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        ' The exclusion trio mirrors the creation trio above: an operator code, an operator name
        ' and a DATA timestamp. The two sets of operator fields can therefore hold different
        ' people.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "codigo_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "nome_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "datahora_exclusao", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)


        'indices
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "idloja", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "sexo", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "excluido", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_sexo", "titulo", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Same layout and call order as gw_cadastro_sexo, with onde_conheceu as the table-specific
    ''' column in place of sexo. Apart from the table name, changes to the shared columns must be
    ''' made in both methods by hand, because each writes its own literal calls.
    ''' </summary>
    Public Sub gw_cadastro_onde_conheceu()
        On Error Resume Next
        _statusTexto = "Tabela gw_cadastro_onde_conheceu..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        'adiciona campos
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "fantasia", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "razao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "nome_operador", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "datahora", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)

        ' onde_conheceu is CARACTERE and is indexed below, just as sexo is in the sex table.
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "onde_conheceu", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "codigo_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "nome_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "datahora_exclusao", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)

        'indices
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "idloja", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "onde_conheceu", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "excluido", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_cadastro_onde_conheceu", "titulo", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the financial simulator table. After the usual store and operator columns it declares
    ''' groups of three fields sharing a prefix: a CARACTERE description, a MONETARIO percentage and
    ''' a MONETARIO value, for insumo, revenda, mao, faturamento, imposto and faturamento_liquido.
    ''' The planos group adds a setor column.
    ''' </summary>
    Public Sub gw_financeiro_simulador()
        On Error Resume Next
        _statusTexto = "Tabela gw_financeiro_simulador..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        'adiciona campos
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "fantasia", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "razao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "nome_operador", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        ' This table spells its timestamp column data_hora with an underscore, while the other
        ' tables in this file use datahora. Queries against this table must use the underscore
        ' form.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "data_hora", GwEnum.Enuns.TipoCampoTabela.DATA, 0, "", False)
        ' excluido here passes 0 as the fourth argument, while the other excluido columns in this
        ' file pass 1. Whatever CriaQueryProcedure does with that argument will differ for this
        ' column.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "excluido", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "titulo", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "setor", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "insumo_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' Percentages are typed MONETARIO, the same as the value fields, so a percentage such as
        ' 12.5 is stored with the same column type as an amount.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "insumo_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "insumo_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "revenda_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "revenda_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "revenda_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "mao_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "imposto_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "imposto_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "imposto_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_liquido_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_liquido_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "faturamento_liquido_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "planos_descricao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' planos is the only group with four fields. planos_setor sits between its description and
        ' percentage, separate from the table-level setor column declared earlier.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "planos_setor", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "planos_porcentagem", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "planos_valor", GwEnum.Enuns.TipoCampoTabela.MONETARIO, 0, "", False)

        'indices
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "idloja", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "excluido", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        ' Besides titulo, only idloja and excluido are indexed, so lookups by setor or by any of
        ' the group columns have no index from this batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_simulador", "titulo", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the billing configuration table as 19 fragments: the table call, 17 columns and a
    ''' single index on idloja. The columns cover sending flags, a schedule, outgoing mail settings,
    ''' message content and a grace period.
    ''' </summary>
    Public Sub gw_financeiro_cobranca_config()
        On Error Resume Next
        _statusTexto = "Tabela gw_financeiro_cobranca_config..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        'adiciona campos
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "idloja", GwEnum.Enuns.TipoCampoTabela.INTEIRO, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "fantasia", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "razao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' envia_email and envia_sms are separate BOOLEANO flags, so each channel can be switched
        ' on independently.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "envia_email", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "envia_sms", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "opcao", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' opcao and dia_semana are both free CARACTERE text, so no value range is enforced by this
        ' schema.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "dia_semana", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "email", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "smtp", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "porta", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 3, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "usuario", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "senha", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "requer_autenticacao", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "", False)

        ' proxima_data uses DATAHORA, unlike the DATA timestamps elsewhere in this file.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "proxima_data", GwEnum.Enuns.TipoCampoTabela.DATAHORA, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "assunto", GwEnum.Enuns.TipoCampoTabela.CARACTERE, 0, "", False)
        ' corpo is the only column in this file typed TEXTO. Every other text column is CARACTERE.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "corpo", GwEnum.Enuns.TipoCampoTabela.TEXTO, 0, "", False)

        ' This is the only call in the file with a non-empty fifth argument, the string "5". All
        ' other calls pass an empty string there.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "dias_carencia", GwEnum.Enuns.TipoCampoTabela.BOOLEANO, 1, "5", False)

        ' This single index call follows the columns directly, so idloja is the only indexed
        ' column of this table.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_cobranca_config", "idloja", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)
        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        ' Reset so the next method starts from an empty batch. It runs even if the execution call
        ' above raised an error.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds the smallest batch in the file: the table call and two more calls. Unlike every other
    ''' table here, it declares no idloja, fantasia, razao or operator columns.
    ''' </summary>
    Public Sub gw_financeiro_loggw()
        On Error Resume Next
        _statusTexto = "Tabela gw_financeiro_loggw..."

        'cria tabela
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_loggw", "", GwEnum.Enuns.TipoCampoTabela.NENHUM, 0, "", False)

        ' vencimento is the only regular column declared for this table, and it is typed DATAHORA.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_loggw", "vencimento", GwEnum.Enuns.TipoCampoTabela.DATAHORA, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_loggw", "efetuado", GwEnum.Enuns.TipoCampoTabela.ISINDEX, 0, "", False)

        'realiza a query
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        ' Clears the shared batch text, as every method in this file does before returning.
        superQuery = ""
    End Sub

End Class
