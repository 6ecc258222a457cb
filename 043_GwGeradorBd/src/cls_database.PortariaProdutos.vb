' Builds and runs the schema text for a set of tables in the PadraoGW MySQL database, one table
' per Sub. Each Sub sets _statusTexto to a label and appends one CriaQueryProcedure result per
' entry to the shared superQuery string. It then passes the whole string to
' RealizaConecaoMysqlDataTable in one call and empties superQuery. Every entry list starts with a
' tIdentificacao entry that has an empty column name, followed by typed column entries, then tEixo
' entries that reuse column names declared earlier in the same Sub. Because superQuery is shared
' and cleared only at the end, the Subs must run one after another; two running at once would mix
' their entries into one string.
Imports CytaRio
Imports GwEnum.Enuns

Partial Public Class cls_database
    ''' <summary>
    ''' Lists columns idloja, cookie, operador_nome_completo, codigo_operador, senha_operador,
    ''' ultimo_acesso (tDatahora) and sessao (tCblob), then tEixo entries for idloja, cookie,
    ''' codigo_operador and senha_operador.
    ''' </summary>
    Sub gw_aspnet_sessao()

        ' With On Error Resume Next, an exception in any statement below is swallowed and the next
        ' statement runs. A failing CriaQueryProcedure call leaves superQuery unchanged for that
        ' entry, and a failing database call still reaches the reset of superQuery. The caller is
        ' never told that anything failed.
        On Error Resume Next

        ' _statusTexto is set before the work starts and is not cleared afterwards, so it keeps
        ' this label until the next Sub overwrites it.
        _statusTexto = "Tabela Gw GwAspnetSessao..."

        ' The tIdentificacao entry passes an empty column name, size 0 and an empty default, and
        ' it is the first entry in every Sub here, so it always leads the string sent to the
        ' database.
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        ' Arguments run table, column, type, size, default and a final Boolean, which is False in
        ' every call here. This tLongint passes size 20, while other Subs pass 0 for the same
        ' type.
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "idloja", TipoCampoTabela.tLongint, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "cookie", TipoCampoTabela.tVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "operador_nome_completo", TipoCampoTabela.tVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "codigo_operador", TipoCampoTabela.tInteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "senha_operador", TipoCampoTabela.tVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "ultimo_acesso", TipoCampoTabela.tDatahora, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "sessao", TipoCampoTabela.tCblob, 0, "", False)
        ' From here the entries are tEixo with size 0 and no default, and they repeat names
        ' declared above. So idloja, cookie, codigo_operador and senha_operador each appear twice
        ' in the string: once with their data type and once as tEixo.
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "idloja", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "cookie", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "codigo_operador", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_aspnet_sessao", "senha_operador", TipoCampoTabela.tEixo, 0, "", False)

        ' Everything built above goes to the database in a single call over the PadraoGW
        ' connection, and the return value is discarded. Since += only appends, any text already
        ' in superQuery when this Sub started would be sent along with this table's entries.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        ' Emptying superQuery here keeps the next Sub from resending this table's entries. Under
        ' On Error Resume Next it runs even when the call above failed.
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Lists numero_fechamento, valor_entrada (tDecimal), descricao_entrada, a validado_cancelado
    ''' flag with the date-time, code and operator name that go with it, plus mesa_vinculacao and
    ''' cartao_master. tEixo entries cover numero_fechamento and validado_cancelado.
    ''' </summary>
    Sub gw_portaria_cadastro()

        On Error Resume Next

        _statusTexto = "Tabela Gw GWPortariaCadastro..."

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_fechamento", TipoCampoTabela.tLongint, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "valor_entrada", TipoCampoTabela.tDecimal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "descricao_entrada", TipoCampoTabela.tVarchar, 100, "", False)
        ' validado_cancelado is the only tInteiro in this table and passes size 1 with no default.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_cancelado", TipoCampoTabela.tInteiro, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_cancelado_datahora", TipoCampoTabela.tDatahora, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_cancelado_codigo", TipoCampoTabela.tLongint, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_cancelado_operador", TipoCampoTabela.tVarchar, 100, "", False)
        ' These two tLongint entries pass size 0, unlike numero_fechamento and
        ' validado_cancelado_codigo above, which pass 20.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "mesa_vinculacao", TipoCampoTabela.tLongint, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "cartao_master", TipoCampoTabela.tLongint, 0, "", False)
        ' Only the two columns named here get tEixo entries. The validado_cancelado_* columns and
        ' cartao_master get none.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "numero_fechamento", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_cadastro", "validado_cancelado", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' The widest entry list in this part: sixteen typed columns after the identity entry, then six
    ''' tEixo entries.
    ''' </summary>
    Sub gw_portaria_numero_pessoas_sem_consumo()

        On Error Resume Next

        _statusTexto = "Tabela Gw GWPortariaNumeroPessoasSemConsumo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "idloja", TipoCampoTabela.tLongint, 0, "", False)
        ' The tVarchar entries in this Sub all pass size 0, whereas gw_aspnet_sessao and
        ' gw_portaria_cadastro give their tVarchar columns size 100.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "fantasia", TipoCampoTabela.tVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "razao", TipoCampoTabela.tVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "numero_pessoas_sem_consumo", TipoCampoTabela.tInteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "cartao", TipoCampoTabela.tInteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "datahora_baixa_cartao", TipoCampoTabela.tDatahora, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "codigo_cliente", TipoCampoTabela.tInteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "nome_completo_cliente", TipoCampoTabela.tVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "codigo_atendente", TipoCampoTabela.tInteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "nome_atendente", TipoCampoTabela.tVarchar, 0, "", False)
        ' data_base_caixa is the only tData column in this part; every other date column uses
        ' tDatahora.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "data_base_caixa", TipoCampoTabela.tData, 0, "", False)
        ' finalizado passes size 1 and a numeric default of 0. Every other column in this table
        ' passes an empty string as its default.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "finalizado", TipoCampoTabela.tInteiro, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "datahora_finalizado", TipoCampoTabela.tDatahora, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "numero_fechamento", TipoCampoTabela.tLongint, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "numero_caixa", TipoCampoTabela.tLongint, 0, "", False)
        ' The six tEixo entries cover idloja, cartao, codigo_cliente, data_base_caixa,
        ' numero_fechamento and finalizado, each declared earlier in this Sub with its data type.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "idloja", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "cartao", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "codigo_cliente", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "data_base_caixa", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "numero_fechamento", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero_pessoas_sem_consumo", "finalizado", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' From this Sub on, most tables get only a few named columns. The pendente_exportacao flag
    ''' added here is also added by every later Sub except gw_clientes_maladireta_filtro.
    ''' </summary>
    Sub gw_clientes_endereco()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwClientesEndereco..."

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        ' pendente_exportacao is a size-1 tInteiro with a numeric default of 1, in contrast to
        ' finalizado and sem_cliente_revenda, which default to 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        ' The flag's tEixo entry comes after every typed entry, the same order the longer Subs
        ' above use.
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_endereco", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Same three entries as gw_clientes_endereco, aimed at gw_contatos_gerais.
    ''' </summary>
    Sub gw_contatos_gerais()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwContatoGerais..."

        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_contatos_gerais", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Same three-entry pattern for gw_caddesconto_subgrupo. It is sent in its own call, so its
    ''' string holds nothing from the other tables.
    ''' </summary>
    Sub gw_caddesconto_subgrupo()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwCadDescontoSubgrupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto_subgrupo", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Same three-entry pattern for gw_caddesconto.
    ''' </summary>
    Sub gw_caddesconto()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwCadDesconto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_caddesconto", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds a player column alongside the usual flag and its tEixo entry.
    ''' </summary>
    Sub gw_formas_recebimento_ifood()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwAberturaCaixa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        ' player is a tVarchar of size 100 with the text default IFOOD, the only default in this
        ' part that is not a number.
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "player", TipoCampoTabela.tVarchar, 100, "IFOOD", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_formas_recebimento_ifood", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Same three-entry pattern for gw_cadobs_item.
    ''' </summary>
    Sub gw_cadobs_item()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwCadObsItem..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs_item", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Same three-entry pattern for gw_cadobs.
    ''' </summary>
    Sub gw_cadobs()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwCadobs..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_cadobs", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds cBenef, a tVarchar of size 100 with no default. It gets no tEixo entry; only the flag
    ''' does.
    ''' </summary>
    Sub gw_produto_imposto()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwProdutoImposto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "cBenef", TipoCampoTabela.tVarchar, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_imposto", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds categoria_nome, qtd_maxima, ordem_app and ordem_titulo. tEixo entries cover the flag
    ''' and categoria_nome.
    ''' </summary>
    Sub gw_produto_adicionais_ecommerce()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwProdutoAdicionaisEcommerce..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "categoria_nome", TipoCampoTabela.tVarchar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "qtd_maxima", TipoCampoTabela.tInteiro, 0, "", False)
        ' ordem_app passes size 4 and the default "9999" as text, and ordem_titulo passes size 0
        ' with the same text. gw_combo and the Subs after it pass 9999 as a number instead.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "ordem_app", TipoCampoTabela.tInteiro, 4, "9999", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "ordem_titulo", TipoCampoTabela.tInteiro, 0, "9999", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais_ecommerce", "categoria_nome", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds only sem_cliente_revenda, a size-1 tInteiro with a numeric default of 0.
    ''' </summary>
    Sub gw_clientes_maladireta_filtro()

        On Error Resume Next

        _statusTexto = "Tabela Gw gw_clientes_maladireta_filtro..."

        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_maladireta_filtro", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_clientes_maladireta_filtro", "sem_cliente_revenda", TipoCampoTabela.tInteiro, 1, 0, False)
        ' The database call follows straight after the two entries, since this Sub has no
        ' pendente_exportacao entry and no tEixo entry.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds ordem_item, size 0 with a numeric default of 9999, between the flag and its tEixo
    ''' entry. ordem_item itself gets no tEixo entry.
    ''' </summary>
    Sub gw_combo()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwCombo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "ordem_item", TipoCampoTabela.tInteiro, 0, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_combo", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds ordem_titulo and ordem_item, both size 0 with a numeric default of 9999, next to the
    ''' usual flag.
    ''' </summary>
    Sub gw_produto_pizza_subgrupo()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwProdutoPizzaSubgrupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "ordem_titulo", TipoCampoTabela.tInteiro, 0, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "ordem_item", TipoCampoTabela.tInteiro, 0, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_pizza_subgrupo", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        superQuery = ""
    End Sub
    ''' <summary>
    ''' The entry list matches gw_produto_pizza_subgrupo except for the table name, so a column
    ''' change made in one Sub does not reach the other.
    ''' </summary>
    Sub gw_produto_adicionais()

        On Error Resume Next

        _statusTexto = "Tabela Gw GwProdutoAdicionais..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais", "", TipoCampoTabela.tIdentificacao, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais", "pendente_exportacao", TipoCampoTabela.tInteiro, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais", "ordem_titulo", TipoCampoTabela.tInteiro, 0, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais", "ordem_item", TipoCampoTabela.tInteiro, 0, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_adicionais", "pendente_exportacao", TipoCampoTabela.tEixo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, TipoConexaoBancoDados.PadraoGW, "", "evrafen")

        ' As in every Sub here, superQuery is left empty on exit, so whatever runs next starts
        ' from an empty string.
        superQuery = ""
    End Sub
End Class 'cls_database
