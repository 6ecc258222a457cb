' Each public method defines the columns and indexes for one database table, or for two in one
' method. It does this by appending the text returned from utilitarios.CriaQueryProcedure to the
' shared superQuery field, with one call per key, column or index entry. When a table's list is
' complete, the accumulated text goes to utilitarios.RealizaConecaoMysqlDataTable in a single call
' on the default connection type, and superQuery is then reset to an empty string. The methods
' share superQuery and _statusTexto with the rest of the partial class, so each one relies on
' superQuery holding no leftover text when it starts. The methods do not call one another, and
' gw_vendas_ifood loops to apply its list to a second table.
Imports CytaRio
Partial Public Class cls_database

    ''' <summary>
    ''' Sets the status text before any other work, then builds gw_mobile_clientes_carteira from a
    ''' key entry followed by thirteen text columns, all of size 100, with no index entries.
    ''' </summary>
    Public Sub gw_mobile_clientes_carteira()
        'On Error Resume Next
        _statusTexto = "Tabela Gw gw_mobile_clientes_carteira..."

        ' The key entry comes first and passes an empty column name and size 0; every method in
        ' this class starts its list the same way.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "titular_nome_completo", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "titular_documento_tipo", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "titular_documento_numero", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "cep", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_numero", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_complemento", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_bairro", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_cidade", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_estado", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "endereco_pais", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "uf", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_clientes_carteira", "cartao_bandeira", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        ' Sends all the fragments gathered above in one call rather than one call per column; the
        ' fourth argument is the same literal in every method of this class.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        ' Clearing is required because every builder appends with +=; without it, the next method
        ' to run would send this table's text again in front of its own.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Builds gw_mobile_empresas with a boolean flag of size 1, two text columns and an index entry
    ''' on the flag.
    ''' </summary>
    Public Sub GwMobileEmpresas()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwMobileEmpresas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "ativo", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "tipo_app", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "cep", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        ' Index entries reuse the name of a column declared earlier in the same list and pass size
        ' 0; here the index is on ativo.
        superQuery += utilitarios.CriaQueryProcedure("gw_mobile_empresas", "ativo", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds gw_numeropedido_central with a single text column, guid_sessao, of size 100, followed
    ''' by an index entry on that same column.
    ''' </summary>
    Public Sub GwNumeroPedidoCentral()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwNumeroPedidoCentral..."

        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "guid_sessao", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropedido_central", "guid_sessao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_produto_fast from a pending-export flag, group and subgroup text columns, and an
    ''' integer ordering column, followed by index entries for the flag and both text columns.
    ''' </summary>
    Public Sub GwProdutoFast()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwProdutoFast..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        ' The fifth argument is 1 here instead of the empty string most columns pass; every
        ' pendente_exportacao column in this class uses the same value.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "grupo", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "subgrupo", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        ' ordem_tablet passes size 10 and 9999 as its fifth argument; it is the only column of
        ' this table with no index entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "ordem_tablet", GwEnum.Enuns.TipoCampoTabela.Inteiro, 10, 9999, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "grupo", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_fast", "subgrupo", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds gw_sat_status from the key and one integer column, passing size 0 where some other
    ''' integer columns in this class pass 10 or 20.
    ''' </summary>
    Public Sub gw_sat_status()
        'On Error Resume Next
        _statusTexto = "Tabela Gw gw_sat_status..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_status", "dias_sem_conexao", GwEnum.Enuns.TipoCampoTabela.Inteiro, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds gw_sistema_contratos with a path text column and two columns that carry non-empty
    ''' fifth arguments: the text IGPM and the number 12.
    ''' </summary>
    Public Sub gw_sistema_contratos()
        'On Error Resume Next
        _statusTexto = "Tabela Gw gw_sistema_contratos..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_contratos", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_contratos", "caminho_contrato", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_contratos", "indice_contrato", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "IGPM", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sistema_contratos", "meses_contrato", GwEnum.Enuns.TipoCampoTabela.Booleano, 2, 12, False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_setoresimpressao from only the pending-export flag and its index;
    ''' gw_grupo_ordenacao below has the same three-entry shape.
    ''' </summary>
    Public Sub GwSetorImpressao()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwSetorImpressao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, 1, False)

        superQuery += utilitarios.CriaQueryProcedure("gw_setoresimpressao", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' The table written is gw_grupo_ordenacao, which comes from the first argument of each call
    ''' and not from the method name.
    ''' </summary>
    Public Sub GwGrupoSubGrupoOrdenacao()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwGrupoSubGrupoOrdenacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_grupo_ordenacao", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo_ordenacao", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo_ordenacao", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds gw_grupo from the pending-export flag, two text columns and an index on the flag
    ''' only; imagem_subgrupo is the only size-255 column outside gw_vendas_ifood.
    ''' </summary>
    Public Sub GwGrupoSubGrupo()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwGrupoSubGrupo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "ecommerce_subgrupo_principal", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "imagem_subgrupo", GwEnum.Enuns.TipoCampoTabela.Texto, 255, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_grupo", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_estoque_perdas with index entries on both its guid text column and its integer
    ''' numero_fechamento column; guid passes size 0, unlike the size-100 text columns elsewhere.
    ''' </summary>
    Public Sub gw_estoque_perdas()
        'On Error Resume Next
        _statusTexto = "Tabela gw_estoque_perdas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "guid", GwEnum.Enuns.TipoCampoTabela.Texto, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "numero_fechamento", GwEnum.Enuns.TipoCampoTabela.Inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "guid", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_perdas", "numero_fechamento", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)


        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Builds gw_estoque_unidade from the pending-export flag with fifth argument 1, a second flag
    ''' aceita_fracao with an empty fifth argument, and an index on the first flag only.
    ''' </summary>
    Public Sub gw_estoque_unidade()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwEstoqueUnidade..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, 1, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "aceita_fracao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_unidade", "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Adds the provider name, token, operator, timestamp, store id and names to
    ''' mirevel_fintech.
    ''' </summary>
    Public Sub MireVelFintech()
        'On Error Resume Next
        _statusTexto = "Tabela Gw MireVelFintech..."

        ' The key entry comes first, as in every builder; the column entries that follow have no
        ' index entries for this table.
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "fintech", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "token", GwEnum.Enuns.TipoCampoTabela.Texto, 200, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "codigo_operador", GwEnum.Enuns.TipoCampoTabela.Inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "nome_operador", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "datahora", GwEnum.Enuns.TipoCampoTabela.DataHora, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "excluido", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "idloja", GwEnum.Enuns.TipoCampoTabela.Inteiro, 20, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "fantasia", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "razao", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_fintech", "excluido", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub
    ''' <summary>
    ''' Builds gw_penduras from a text column and a CurrencyAlternativo column, the same field kind
    ''' used for the discount columns of gw_vendas_ifood.
    ''' </summary>
    Public Sub GwPendura()
        'On Error Resume Next
        _statusTexto = "Tabela Gw GwPendura..."

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "grupo_pendura_empresa", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras", "limite_grupo_pendura", GwEnum.Enuns.TipoCampoTabela.CurrencyAlternativo, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Runs the same column and index list against two tables in turn: first gw_vendas_ifood, then
    ''' gw_vendas_ifood_acumulado.
    ''' </summary>
    Public Sub gw_vendas_ifood()
        'On Error Resume Next
        Dim bAgreg As Boolean
        ' bAgreg starts False as the Boolean default; together with tabela it decides which pass
        ' is running, so the loop body runs exactly twice.
        Dim tabela As String = "gw_vendas_ifood"
        Do
            ' The status is set inside the loop so that it names the table of the current pass.
            _statusTexto = "Tabela Gw" & tabela & "..."

            ' Every fragment uses the variable tabela rather than a literal, so the second pass
            ' produces the same list for the second table.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "", GwEnum.Enuns.TipoCampoTabela.Chave, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "retirada_balcao", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "desconto_empresa", GwEnum.Enuns.TipoCampoTabela.CurrencyAlternativo, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "desconto_ifood", GwEnum.Enuns.TipoCampoTabela.CurrencyAlternativo, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "player", GwEnum.Enuns.TipoCampoTabela.Texto, 100, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "numero_mesa", GwEnum.Enuns.TipoCampoTabela.Texto, 255, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "agendado", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "datahora_preparo", GwEnum.Enuns.TipoCampoTabela.DataHora, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "ocorrencia", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "ocorrencia_texto", GwEnum.Enuns.TipoCampoTabela.TextoGrande, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "json_original", GwEnum.Enuns.TipoCampoTabela.TextoGrande, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "pedido_importado", GwEnum.Enuns.TipoCampoTabela.Booleano, 1, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "codigo_coleta", GwEnum.Enuns.TipoCampoTabela.Texto, 255, "", False)
            ' app_id, numero_fechamento and finalizado pass size 0; app_id and finalizado also
            ' pass the text "0" as their fifth argument.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "app_id", GwEnum.Enuns.TipoCampoTabela.Booleano, 0, "0", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "numero_fechamento", GwEnum.Enuns.TipoCampoTabela.Inteiro, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "finalizado", GwEnum.Enuns.TipoCampoTabela.Booleano, 0, "0", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "desconto_parcial", GwEnum.Enuns.TipoCampoTabela.CurrencyAlternativo, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "desconto_total", GwEnum.Enuns.TipoCampoTabela.CurrencyAlternativo, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "nome_loja", GwEnum.Enuns.TipoCampoTabela.Texto, 255, "", False)

            ''indice 
            superQuery += utilitarios.CriaQueryProcedure(tabela, "retirada_balcao", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
            ' Together with the entry just above, the index entries cover retirada_balcao,
            ' agendado, datahora_preparo and finalizado; the other columns, such as json_original,
            ' get none.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "agendado", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "datahora_preparo", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)

            ''indice 
            superQuery += utilitarios.CriaQueryProcedure(tabela, "finalizado", GwEnum.Enuns.TipoCampoTabela.Indice, 0, "", False)


            ' Each pass sends and then clears its own batch, so the second table's text is never
            ' combined with the first table's.
            utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Padrao, "", "evrafen")
            superQuery = ""

            ' Trace: on pass one, bAgreg is False and tabela is gw_vendas_ifood, so tabela becomes
            ' gw_vendas_ifood_acumulado and bAgreg becomes True; on pass two, bAgreg is True and
            ' the loop exits.
            If bAgreg = False Then
                ' bAgreg is set to True only inside this check, so both the switch to the second
                ' table and the end condition depend on the name tabela was given at its
                ' declaration.
                If tabela = "gw_vendas_ifood" Then
                    tabela = "gw_vendas_ifood_acumulado"
                    bAgreg = True
                End If
            Else
                ' This is the only exit from the loop, and it is reached after the second table's
                ' batch has been sent and superQuery has been cleared.
                Exit Do
            End If
        Loop
    End Sub

End Class
