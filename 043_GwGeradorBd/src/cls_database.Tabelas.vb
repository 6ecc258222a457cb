' Builds and runs the column and index definitions for 75 tables, one public routine per table,
' all called in a fixed order from TabelasPadrao. Each routine appends its CriaQueryProcedure
' results to the shared superQuery field in a set order: the key entry first, then the columns,
' then the indexes. It then sends the whole text in one call to RealizaConecaoMysqlDataTable
' against the Evrafen target and clears superQuery for the next routine. TabelasPadrao raises
' AtualizaStatus before each routine, so a listener can show progress. Errors inside a routine are
' resumed past, not reported.
Imports GwEnum.Enuns

' cls_database: TabelasPadrao, the tables that the programs read and write and that NovasTabelasCampos does not list.
Partial Public Class cls_database

    ''' <summary>
    ''' Creates the tables that the programs use beside those of NovasTabelasCampos, one routine per table.
    ''' It runs before CriaBancoDados creates the procedures, so it creates ADD_COLUMN and ADD_INDEX first.
    ''' </summary>
    Public Sub TabelasPadrao()
        ' The Try wraps the procedure setup, the list building and the loop. Errors raised inside
        ' a table routine never reach the Catch, because each routine resumes past its own errors.
        ' So the Catch sees failures from the two setup calls, from building the list, or from an
        ' AtualizaStatus handler.
        Try
            ' Both setup calls get the literal "evrafen", the same target each table routine names
            ' through mdl_geral.GwTabelas.Evrafen. If either call throws, the Catch ends
            ' TabelasPadrao before any table routine has run.
            utilitarios.SetProcedureAddColumn("evrafen")
            utilitarios.SetProcedureAddIndex("evrafen")

            ' The list order is the run order and the order the progress messages appear in. Every
            ' entry points to a parameterless Sub of this class. A new table needs both a routine
            ' below and an entry here, or TabelasPadrao never runs it. mivilio_municipio sits
            ' between gw_checkout_cupom and gw_comissao_setor, matching its position in the file
            ' rather than the alphabetical order of the other names.
            Dim listaFuncoes As List(Of funcao) = New List(Of funcao) From {
                New funcao(AddressOf gw_abertura_sequencia),
                New funcao(AddressOf gw_balcao_senha),
                New funcao(AddressOf gw_cardapio_digital_slide),
                New funcao(AddressOf gw_cartao_recebido),
                New funcao(AddressOf gw_cartaonumero),
                New funcao(AddressOf gw_checkout_config),
                New funcao(AddressOf gw_checkout_cupom),
                New funcao(AddressOf mivilio_municipio),
                New funcao(AddressOf gw_comissao_setor),
                New funcao(AddressOf gw_compras_duplicatas),
                New funcao(AddressOf gw_config_bina),
                New funcao(AddressOf gw_controle_repique),
                New funcao(AddressOf gw_cortesia),
                New funcao(AddressOf gw_demarcacao),
                New funcao(AddressOf gw_desconto_produto),
                New funcao(AddressOf gw_estoque_inventario),
                New funcao(AddressOf gw_estoque_inventario_favorito),
                New funcao(AddressOf gw_exportacao_fechamento),
                New funcao(AddressOf gw_fechadas_mesas),
                New funcao(AddressOf gw_historico),
                New funcao(AddressOf gw_ifood_disputa),
                New funcao(AddressOf gw_impressao_numero),
                New funcao(AddressOf gw_integracao),
                New funcao(AddressOf gw_log),
                New funcao(AddressOf gw_log_numero),
                New funcao(AddressOf gw_mesa_bloqueio),
                New funcao(AddressOf gw_mesa_reaberta),
                New funcao(AddressOf gw_modulacao),
                New funcao(AddressOf gw_mov_mesas),
                New funcao(AddressOf gw_nfce_inutilizacao),
                New funcao(AddressOf gw_nfce_serie),
                New funcao(AddressOf gw_nota_complementar),
                New funcao(AddressOf gw_nota_destinatario),
                New funcao(AddressOf gw_nota_emitente),
                New funcao(AddressOf gw_nota_faturamento),
                New funcao(AddressOf gw_nota_frete),
                New funcao(AddressOf gw_nota_inutilizacao),
                New funcao(AddressOf gw_nota_produto),
                New funcao(AddressOf gw_nota_referenciado),
                New funcao(AddressOf gw_nota_totais),
                New funcao(AddressOf gw_numero_controle),
                New funcao(AddressOf gw_numeropessoas),
                New funcao(AddressOf gw_orcamento_cadcomissao),
                New funcao(AddressOf gw_pagamento_delivery_local),
                New funcao(AddressOf gw_penduras_credito),
                New funcao(AddressOf gw_penduras_pagas),
                New funcao(AddressOf gw_perfil),
                New funcao(AddressOf gw_perfil_empresas),
                New funcao(AddressOf gw_perfil_estoque),
                New funcao(AddressOf gw_pizzanumero),
                New funcao(AddressOf gw_portaria_numero),
                New funcao(AddressOf gw_portaria_produto),
                New funcao(AddressOf gw_prefechamento),
                New funcao(AddressOf gw_produto_mov),
                New funcao(AddressOf gw_produto_mult),
                New funcao(AddressOf gw_produto_tabela),
                New funcao(AddressOf gw_produtos_excluidos),
                New funcao(AddressOf gw_recebimento_caixa),
                New funcao(AddressOf gw_recebimento_mov),
                New funcao(AddressOf gw_sat_numero),
                New funcao(AddressOf gw_setores_comanda),
                New funcao(AddressOf gw_sms_config),
                New funcao(AddressOf gw_tef_operacao),
                New funcao(AddressOf gw_teflog),
                New funcao(AddressOf gw_terminal_numero),
                New funcao(AddressOf gw_troco),
                New funcao(AddressOf gw_troco_extra),
                New funcao(AddressOf gw_venda_favorito),
                New funcao(AddressOf gw_venda_favorito_ativo),
                New funcao(AddressOf gw_vendas_bloqueio),
                New funcao(AddressOf gw_vendas_ifood_produto),
                New funcao(AddressOf gw_vendas_mapa),
                New funcao(AddressOf gw_vendas_movimento_pendente),
                New funcao(AddressOf gw_vendas_parcial),
                New funcao(AddressOf gw_vendas_parcial_pagamento)
            }

            ' Read once before the loop. With the 75 entries above, every AtualizaStatus event
            ' carries 75 as its total.
            Dim totalFuncoes As Integer = listaFuncoes.Count
            ' Counts routines already finished. It starts at 0 so the first event reports 0 of 75
            ' before any table has run.
            Dim funcoesFeitas As Integer = 0
            ' Runs the routines one at a time on the calling thread. Each one empties superQuery
            ' as its last step, so the next one starts from an empty string.
            For Each Func As funcao In listaFuncoes
                ' Raised before the call, with the count of routines already done. The first event
                ' is (75, 0, "Atualizando a tabela gw_abertura_sequencia") and the last is (75,
                ' 74, "Atualizando a tabela gw_vendas_parcial_pagamento"). No event from this loop
                ' reports 75 of 75. Func.Method.Name is the routine's own name, so renaming a
                ' routine changes the text shown.
                RaiseEvent AtualizaStatus(totalFuncoes, funcoesFeitas, "Atualizando a tabela " + Func.Method.Name)
                ' Runs one table routine. Because of its On Error Resume Next, a failing column or
                ' a failing database call inside it does not stop the loop. The next table is
                ' still processed and the counter still advances.
                Func.Invoke()
                ' Incremented only after Invoke returns, so the value always equals the number of
                ' routines that have returned.
                funcoesFeitas = funcoesFeitas + 1
            Next
        Catch ex As Exception
            ' Rethrows as a new plain Exception carrying only the message text. Callers see the
            ' message but not the original exception type, stack trace or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Defines gw_abertura_sequencia with three tpBigInt columns of size 20: idloja, numero_caixa
    ''' and sequencia. Each of the three is indexed as well. The routine concatenates 7
    ''' CriaQueryProcedure results (1 key entry, 3 columns, 3 indexes) into one string before
    ''' anything reaches the database.
    ''' </summary>
    Public Sub gw_abertura_sequencia()
        ' With this statement, any runtime error in the routine, including one raised inside a
        ' called method, skips the failing statement and carries on with the next one. A column
        ' whose CriaQueryProcedure call throws is left out of the text. The routine still sends
        ' what it has and still clears superQuery, and no error goes back to TabelasPadrao.
        On Error Resume Next

        ' Stores the table name followed by "..." in the class field. TabelasPadrao reports
        ' progress separately through AtualizaStatus using the routine name.
        _statusTexto = "Tabela gw_abertura_sequencia..."

        ' The key entry, with an empty column name, comes first in every routine in this file. The
        ' column entries follow it, and the index entries come last.
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "", TipoCampoTabela.pk)
        ' superQuery is appended to, not assigned. The routine therefore relies on the field being
        ' empty when it starts, which the reset at the end of the previous routine provides.
        ' Anything left in the field beforehand would be sent along with this table.
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "sequencia", TipoCampoTabela.tpBigInt, 20)

        ' Index entries come after all column entries. Within the single text sent below, each
        ' indexed column has therefore already been requested before its index. Here every column
        ' of the table has an index.
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_abertura_sequencia", "sequencia", TipoCampoTabela.Indice)

        ' One call per table sends the whole accumulated text, together with localConexao and
        ' _idLojaBd. All 75 routines pass mdl_geral.GwTabelas.Evrafen as the target.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        ' Clearing the shared field is what keeps the next routine from resending this table's
        ' entries. Because of On Error Resume Next, the line still runs when the call above fails.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Same layout as gw_abertura_sequencia but with two tpBigInt columns, idloja and numero_caixa,
    ''' both indexed. That makes 5 entries: 1 key entry, 2 columns and 2 indexes.
    ''' </summary>
    Public Sub gw_balcao_senha()
        On Error Resume Next

        _statusTexto = "Tabela gw_balcao_senha..."

        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_senha", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_senha", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_senha", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        ' Both columns get an index, in the same order as they were added.
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_senha", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_balcao_senha", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Three checkbox columns and one tpBigInt column: desativado and excluido with size 1, and
    ''' idloja with size 20.
    ''' </summary>
    Public Sub gw_cardapio_digital_slide()
        On Error Resume Next

        _statusTexto = "Tabela gw_cardapio_digital_slide..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "desativado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "idloja", TipoCampoTabela.tpBigInt, 20)

        ' Only idloja and excluido are indexed. desativado is added as a column but gets no index
        ' entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cardapio_digital_slide", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Holds idloja and numero_fechamento, both tpBigInt size 20 and both indexed, for 5 entries in
    ''' total.
    ''' </summary>
    Public Sub gw_cartao_recebido()
        On Error Resume Next

        _statusTexto = "Tabela gw_cartao_recebido..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cartao_recebido", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartao_recebido", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartao_recebido", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_cartao_recebido", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartao_recebido", "numero_fechamento", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Only one column besides the key, numero_caixa, and no idloja. The same single-column shape
    ''' is used by gw_impressao_numero, gw_numero_controle, gw_portaria_numero, gw_sat_numero and
    ''' gw_terminal_numero.
    ''' </summary>
    Public Sub gw_cartaonumero()
        On Error Resume Next

        _statusTexto = "Tabela gw_cartaonumero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cartaonumero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaonumero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        ' The only index is the table's only column.
        superQuery += utilitarios.CriaQueryProcedure("gw_cartaonumero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns in total. Operator code and name, datahora, idloja, numero_caixa,
    ''' numero_terminal and porta are set with their usual types. ip_terminal is a plain VARCHAR
    ''' 100. estoque and modelo are VARCHAR columns that also get the extra arguments.
    ''' </summary>
    Public Sub gw_checkout_config()
        On Error Resume Next

        _statusTexto = "Tabela gw_checkout_config..."

        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "datahora", TipoCampoTabela.datahora)
        ' estoque passes two more arguments, an empty string and True, which most VARCHAR columns
        ' in this file do not pass. modelo below is built the same way. Keep those arguments if
        ' the column definition is edited.
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "estoque", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "ip_terminal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "modelo", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "numero_terminal", TipoCampoTabela.tpBigInt, 20)
        ' porta is tpBigInt here, while gw_config_bina declares its own porta as VARCHAR with the
        ' extra "" and True arguments.
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "porta", TipoCampoTabela.tpBigInt, 20)

        ' Three of the eleven columns are indexed: idloja, numero_caixa and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_config", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The widest of the early tables: 21 columns plus the key and 7 indexes, so 29
    ''' CriaQueryProcedure results are joined into one string. It mixes DATA (data_base), datahora
    ''' (datahora_venda), a Decimal qtd, tpBigInt codes and numbers, and VARCHAR 100 text fields.
    ''' </summary>
    Public Sub gw_checkout_cupom()
        On Error Resume Next

        _statusTexto = "Tabela gw_checkout_cupom..."

        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "codigo_barras", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "datahora_venda", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "grupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "pacote_completo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "pacote_final", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "pacote_inicial", TipoCampoTabela.VARCHAR, 100)
        ' Decimal columns are passed without a size argument, as are the DATA, datahora,
        ' mediumtext and texto columns throughout the file.
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "subgrupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "und", TipoCampoTabela.VARCHAR, 100)

        ' Seven indexes: idloja, numero_caixa, numero_pedido, numero_abertura, codigo_produto,
        ' data_base and excluido. The VARCHAR columns such as codigo_barras and the pacote fields
        ' are not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_checkout_cupom", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Three VARCHAR 100 columns, codigo, municipio and uf, with no idloja column. Like every other
    ''' routine it is sent to the Evrafen target.
    ''' </summary>
    Public Sub mivilio_municipio()
        On Error Resume Next

        _statusTexto = "Tabela mivilio_municipio..."

        superQuery += utilitarios.CriaQueryProcedure("mivilio_municipio", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("mivilio_municipio", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mivilio_municipio", "municipio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("mivilio_municipio", "uf", TipoCampoTabela.VARCHAR, 100)

        ' codigo is the only index, and it is a VARCHAR column rather than a number.
        superQuery += utilitarios.CriaQueryProcedure("mivilio_municipio", "codigo", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns: operator, datahora, descricao, excluido, idloja, numero_caixa, setor_belnonex
    ''' as VARCHAR, and valor as Decimal.
    ''' </summary>
    Public Sub gw_comissao_setor()
        On Error Resume Next

        _statusTexto = "Tabela gw_comissao_setor..."

        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "setor_belnonex", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "valor", TipoCampoTabela.Decimal)

        ' Indexes idloja, numero_caixa and excluido. setor_belnonex and valor are not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_comissao_setor", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Three tpBigInt columns: identradanfe, idloja and numero_conta.
    ''' </summary>
    Public Sub gw_compras_duplicatas()
        On Error Resume Next

        _statusTexto = "Tabela gw_compras_duplicatas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_compras_duplicatas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_duplicatas", "identradanfe", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_duplicatas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_duplicatas", "numero_conta", TipoCampoTabela.tpBigInt, 20)

        ' Only idloja is indexed. identradanfe and numero_conta have no index entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_compras_duplicatas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eight columns. data_operacao is datahora, and modelo and porta are VARCHAR with the extra
    ''' empty-string and True arguments.
    ''' </summary>
    Public Sub gw_config_bina()
        On Error Resume Next

        _statusTexto = "Tabela gw_config_bina..."

        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "data_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "modelo", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        ' porta is VARCHAR here, unlike the tpBigInt porta of gw_checkout_config. Values read from
        ' the two tables therefore come back with different column types.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "porta", TipoCampoTabela.VARCHAR, 100, "", True)

        ' Indexes idloja, numero_caixa and excluido, the same three as gw_checkout_config.
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_config_bina", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty columns. It includes five checkbox flags (excluido, fechado, impresso, manual, pago),
    ''' two Decimal amounts (cheque, valor), a DATA data_base, a datahora, and tpBigInt numbers for
    ''' attendant, operator, opening, till, order and periodo.
    ''' </summary>
    Public Sub gw_controle_repique()
        On Error Resume Next

        _statusTexto = "Tabela gw_controle_repique..."

        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "cheque", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "impresso", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "manual", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "nome_atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "pago", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "valor", TipoCampoTabela.Decimal)

        ' Six indexes over idloja, numero_caixa, numero_pedido, numero_abertura, data_base and
        ' excluido. With the key that makes 27 entries in the text.
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_controle_repique", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty-four columns. Amounts desconto, servico, subtotal, total and valor_cortesia are
    ''' Decimal. Client, manager and operator codes and the mesa, caixa, cupom, fechamento, pedido
    ''' and periodo numbers are tpBigInt. Names and identificacao are VARCHAR 100.
    ''' </summary>
    Public Sub gw_cortesia()
        On Error Resume Next

        _statusTexto = "Tabela gw_cortesia..."

        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "codigo_cliente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "codigo_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "identificacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_cupom", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "sobrenome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "valor_cortesia", TipoCampoTabela.Decimal)

        ' Seven indexes, including numero_fechamento and mesa. numero_cupom and codigo_cliente are
        ' added as columns but not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "numero_fechamento", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "excluido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_cortesia", "mesa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Six columns. mapa is the only mediumtext, and it is not indexed.
    ''' </summary>
    Public Sub gw_demarcacao()
        On Error Resume Next

        _statusTexto = "Tabela gw_demarcacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "mapa", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido only.
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_demarcacao", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty-three columns. It has three checkbox flags (excluido, fechado, gravando), one Decimal
    ''' valor, and VARCHAR text for desconto_acrescimo, descricaodesconto_cadastro, digitado,
    ''' modulo, tipo and the names. The manager code column is cod_gerente, whereas gw_cortesia uses
    ''' codigo_gerente.
    ''' </summary>
    Public Sub gw_desconto_produto()
        On Error Resume Next

        _statusTexto = "Tabela gw_desconto_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "codigo_cliente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "desconto_acrescimo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "descricaodesconto_cadastro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "digitado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "iddesconto_cadastro", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "tipo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "valor", TipoCampoTabela.Decimal)

        ' Six indexes over idloja, numero_caixa, numero_pedido, numero_abertura, data_base and
        ' excluido, for 30 entries with the key.
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_desconto_produto", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. data_contagem is DATA, valor_estoque_atual is Decimal, and finalizado and
    ''' excluido are checkboxes. nome_operador is added last, after valor_estoque_atual, breaking
    ''' the alphabetical order of the earlier columns.
    ''' </summary>
    Public Sub gw_estoque_inventario()
        On Error Resume Next

        _statusTexto = "Tabela gw_estoque_inventario..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "data_contagem", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "descricao_estoque", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "numero_inventario", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "valor_estoque_atual", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, codigo_produto and excluido. numero_inventario and data_contagem are not
        ' indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Seven columns: operator code and name, codigo_produto, datahora, descricao_produto, excluido
    ''' and idloja.
    ''' </summary>
    Public Sub gw_estoque_inventario_favorito()
        On Error Resume Next

        _statusTexto = "Tabela gw_estoque_inventario_favorito..."

        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' Same three indexes as gw_estoque_inventario: idloja, codigo_produto and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_estoque_inventario_favorito", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Five columns and no index entries. enviado_pendente and xml_pendente are checkboxes,
    ''' nome_xml is mediumtext, and numero_caixa and numero_fechamento are tpBigInt. There is no
    ''' idloja column.
    ''' </summary>
    Public Sub gw_exportacao_fechamento()
        On Error Resume Next

        _statusTexto = "Tabela gw_exportacao_fechamento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "enviado_pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "xml_pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "nome_xml", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_exportacao_fechamento", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)

        ' The text sent here holds only the key and column entries, 6 in all. No
        ' CriaQueryProcedure call with TipoCampoTabela.Indice is made for this table.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Six columns: data_base, the finalizado checkbox, and tpBigInt idloja, numero_abertura,
    ''' numero_caixa and periodo.
    ''' </summary>
    Public Sub gw_fechadas_mesas()
        On Error Resume Next

        _statusTexto = "Tabela gw_fechadas_mesas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "periodo", TipoCampoTabela.tpBigInt, 20)

        ' Four indexes. periodo and finalizado are the two columns left without one.
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_fechadas_mesas", "data_base", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns. dados_anterior and dados_atual are mediumtext, codigo, operacao and setor
    ''' are VARCHAR 100, and data_base and datahora carry the dates.
    ''' </summary>
    Public Sub gw_historico()
        On Error Resume Next

        _statusTexto = "Tabela gw_historico..."

        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "codigo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "dados_anterior", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "dados_atual", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "setor", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, numero_caixa, data_base and codigo. codigo is a VARCHAR column, while
        ' the other three are numeric or date.
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_historico", "codigo", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Five columns and no indexes. guid_pedido, id_disputa, id_evento and status are VARCHAR 100,
    ''' and motivo is mediumtext. There is no idloja column.
    ''' </summary>
    Public Sub gw_ifood_disputa()
        On Error Resume Next

        _statusTexto = "Tabela gw_ifood_disputa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "guid_pedido", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "id_disputa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "id_evento", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "motivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_disputa", "status", TipoCampoTabela.VARCHAR, 100)

        ' Only the key and the five columns are sent, 6 entries in total. No index entry is built
        ' for any column.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Single numero_caixa column with one index, the same shape as gw_cartaonumero.
    ''' </summary>
    Public Sub gw_impressao_numero()
        On Error Resume Next

        _statusTexto = "Tabela gw_impressao_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_impressao_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressao_numero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_impressao_numero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. retorno and retorno_financeiro are mediumtext, exportado is a checkbox,
    ''' nome_software is VARCHAR, and data_movimento (DATA) and datahora hold the dates.
    ''' </summary>
    Public Sub gw_integracao()
        On Error Resume Next

        _statusTexto = "Tabela gw_integracao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "data_movimento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "exportado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "nome_software", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "retorno", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "retorno_financeiro", TipoCampoTabela.mediumtext)

        ' Indexes idloja, numero_caixa and numero_fechamento.
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_integracao", "numero_fechamento", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. log is of type texto, codigo_referencia, setor_operacao and acao are VARCHAR
    ''' 100, and id_transacao and codigo_operador are tpBigInt.
    ''' </summary>
    Public Sub gw_log()
        On Error Resume Next

        _statusTexto = "Tabela gw_log..."

        superQuery += utilitarios.CriaQueryProcedure("gw_log", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "codigo_referencia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "id_transacao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "setor_operacao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "acao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "log", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' idloja is the only index. id_transacao and datahora have none.
        superQuery += utilitarios.CriaQueryProcedure("gw_log", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' idloja and numero_caixa, both tpBigInt and both indexed. This is the same shape as
    ''' gw_balcao_senha and gw_pizzanumero.
    ''' </summary>
    Public Sub gw_log_numero()
        On Error Resume Next

        _statusTexto = "Tabela gw_log_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_log_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_log_numero", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_log_numero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_log_numero", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_log_numero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eight columns, including mesa and numero_pedido as tpBigInt and setor_bloqueio as VARCHAR.
    ''' There is no excluido column in this table.
    ''' </summary>
    Public Sub gw_mesa_bloqueio()
        On Error Resume Next

        _statusTexto = "Tabela gw_mesa_bloqueio..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "setor_bloqueio", TipoCampoTabela.VARCHAR, 100)

        ' Four indexes: idloja, numero_caixa, numero_pedido and mesa.
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_bloqueio", "mesa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Three columns: the fechado checkbox and tpBigInt idloja and numero_abertura.
    ''' </summary>
    Public Sub gw_mesa_reaberta()
        On Error Resume Next

        _statusTexto = "Tabela gw_mesa_reaberta..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "numero_abertura", TipoCampoTabela.tpBigInt, 20)

        ' idloja and numero_abertura are indexed. fechado is not.
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_mesa_reaberta", "numero_abertura", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Two columns, a pendente checkbox and a setor VARCHAR. There is no idloja and no index.
    ''' </summary>
    Public Sub gw_modulacao()
        On Error Resume Next

        _statusTexto = "Tabela gw_modulacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_modulacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_modulacao", "pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_modulacao", "setor", TipoCampoTabela.VARCHAR, 100)

        ' Sends 3 entries, the key plus pendente and setor.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The largest column set after gw_pagamento_delivery_local and gw_produto_mov: 6 columns
    ''' before the comment below and 30 after it, 36 in all. Several flags are checkboxes: baixa,
    ''' excluido, finalizado, gravando and fechada. Amounts are Decimal, motivo is texto, and there
    ''' are two DATA columns, data_base and datavenda.
    ''' </summary>
    Public Sub gw_mov_mesas()
        On Error Resume Next

        _statusTexto = "Tabela gw_mov_mesas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "modulo", TipoCampoTabela.VARCHAR, 100)
        ' total is added in the first group, before the copied sales columns. Its position in this
        ' list does not depend on the block that follows.
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "total", TipoCampoTabela.Decimal)
        ' The columns of the live file's copy of the sales (cls_gerenciador.TrataTabelaLive).
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "gravando", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "grupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "subgrupo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "unitario", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "unidade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "datavenda", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "nome_atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "fechada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        ' motivo uses the texto type, while some other tables here declare their own motivo as
        ' mediumtext.
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "qtd_pessoas", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        ' datahora_exclusao is the second datahora column of the table, after datahora.
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "datahora_exclusao", TipoCampoTabela.datahora)

        ' Only idloja and excluido are indexed, even though numero_caixa, numero_pedido,
        ' numero_abertura, mesa and data_base are columns here. Those columns are indexed in
        ' several other tables in this file.
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_mov_mesas", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty columns. It holds tpBigInt ano, cstat, cuf, nnfini, nnffin, numero_sessao, serie_nota
    ''' and tpamb; mediumtext caminho_arquivo and xmotivo; VARCHAR cnpj, nome_arquivo,
    ''' numero_protocolo and veraplic; and two datahora columns, datahora and dhrecbto.
    ''' </summary>
    Public Sub gw_nfce_inutilizacao()
        On Error Resume Next

        _statusTexto = "Tabela gw_nfce_inutilizacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "ano", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "caminho_arquivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "cnpj", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "cstat", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "cuf", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "dhrecbto", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "nnffin", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "nnfini", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "nome_arquivo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "numero_protocolo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "numero_sessao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "serie_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "tpamb", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "veraplic", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "xmotivo", TipoCampoTabela.mediumtext)

        ' Only idloja and numero_caixa are indexed. The range columns nnfini and nnffin are not.
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_inutilizacao", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' One column, idloja, with one index.
    ''' </summary>
    Public Sub gw_nfce_serie()
        On Error Resume Next

        _statusTexto = "Tabela gw_nfce_serie..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_serie", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_serie", "idloja", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_nfce_serie", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Four columns: idloja, numero_controle, codigo_produto and a Decimal total.
    ''' </summary>
    Public Sub gw_nota_complementar()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_complementar..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "total", TipoCampoTabela.Decimal)

        ' Indexes idloja and numero_controle. codigo_produto is not indexed here.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_complementar", "numero_controle", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Six columns: the excluido and finalizado checkboxes and tpBigInt idloja, numero_controle,
    ''' numero_nota and numero_serie. gw_nota_faturamento, gw_nota_frete and gw_nota_totais start
    ''' with the same six.
    ''' </summary>
    Public Sub gw_nota_destinatario()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_destinatario..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        ' Indexes idloja, numero_controle and excluido. gw_nota_emitente, gw_nota_faturamento,
        ' gw_nota_frete, gw_nota_produto, gw_nota_referenciado and gw_nota_totais index the same
        ' three.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_destinatario", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The six shared nota columns plus sixteen address and registration columns, 22 in all.
    ''' bairro, cep, complemento, endereco, nome_fantasia and razao_social are texto. The
    ''' registration numbers and names are VARCHAR 100, and numero is tpBigInt.
    ''' </summary>
    Public Sub gw_nota_emitente()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_emitente..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "cep", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "cnpj_cpf", TipoCampoTabela.VARCHAR, 100)
        ' The column name is spelled codigo_municpio, and queries must use it exactly as it is
        ' created here.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "codigo_municpio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "complemento", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "ie_st", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "im", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "inscricao_estadual", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "nome_fantasia", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "nome_municipio", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "nome_pais", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "numero", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "razao_social", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "telefone", TipoCampoTabela.VARCHAR, 100)

        ' Same three indexes as the other nota tables. None of the address columns is indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_emitente", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The six shared nota columns plus data_vencimento (DATA) and valor_duplicata (Decimal).
    ''' </summary>
    Public Sub gw_nota_faturamento()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_faturamento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "data_vencimento", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "valor_duplicata", TipoCampoTabela.Decimal)

        ' idloja, numero_controle and excluido indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_faturamento", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The six shared nota columns plus eight freight columns. cnpj, ie, razao and uf are texto,
    ''' and modulo_frete, xender, xmun and xnome are VARCHAR 100.
    ''' </summary>
    Public Sub gw_nota_frete()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_frete..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "cnpj", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "ie", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "modulo_frete", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "razao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "uf", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "xender", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "xmun", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "xnome", TipoCampoTabela.VARCHAR, 100)

        ' Same three indexes as the other nota tables.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_frete", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fifteen columns. The range numero_inicial to numero_final and numero_serie are tpBigInt.
    ''' msg_operador and msg_sefaz are mediumtext. ambiente, estado, modelo and numero_protocolo are
    ''' VARCHAR. There is no excluido column.
    ''' </summary>
    Public Sub gw_nota_inutilizacao()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_inutilizacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "ambiente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "cstat", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "estado", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "modelo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "msg_operador", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "msg_sefaz", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_final", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_inicial", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_protocolo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        ' Only idloja and numero_caixa are indexed, as in gw_nfce_inutilizacao.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_inutilizacao", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty-four columns. Amounts mix two types: valor_desconto and valor_unitario use
    ''' TipoCampoTabela.MONETARIO, while qtd, subtotal, total, valor_acrescimo, valor_frete,
    ''' valor_seguro and vipidevol use Decimal. infadprod and und are texto.
    ''' </summary>
    Public Sub gw_nota_produto()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "cnpjfab", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "gerada", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "grupo_ipi", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        ' indescala is the only column of this table passed with the extra empty-string and True
        ' arguments.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "indescala", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "numero_serie", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "cbenef", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "cfop", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "grupo_fiscal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "infadprod", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "subtotal", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "und", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "valor_acrescimo", TipoCampoTabela.Decimal)
        ' One of the two MONETARIO columns in the file, both in this table. Changing the type of
        ' either changes how these two amounts are stored next to the Decimal ones.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "valor_desconto", TipoCampoTabela.MONETARIO)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "valor_frete", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "valor_seguro", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "valor_unitario", TipoCampoTabela.MONETARIO)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "vipidevol", TipoCampoTabela.Decimal)

        ' Same three indexes as the other nota tables. codigo_produto is not indexed here.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_produto", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Five columns: chave_nfe and modelo_referenciado as VARCHAR 100, excluido, idloja and
    ''' numero_controle.
    ''' </summary>
    Public Sub gw_nota_referenciado()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_referenciado..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "chave_nfe", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "modelo_referenciado", TipoCampoTabela.VARCHAR, 100)

        ' idloja, numero_controle and excluido indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_referenciado", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Exactly the six shared nota columns, with no extra fields.
    ''' </summary>
    Public Sub gw_nota_totais()
        On Error Resume Next

        _statusTexto = "Tabela gw_nota_totais..."

        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "numero_nota", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "numero_serie", TipoCampoTabela.tpBigInt, 20)

        ' Same three indexes as the other nota tables.
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_nota_totais", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Single numero_caixa column with one index.
    ''' </summary>
    Public Sub gw_numero_controle()
        On Error Resume Next

        _statusTexto = "Tabela gw_numero_controle..."

        superQuery += utilitarios.CriaQueryProcedure("gw_numero_controle", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_numero_controle", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_numero_controle", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns. qtd is Decimal, fechado is a checkbox, modulo is VARCHAR, and caixa,
    ''' fechamento, pedido and periodo are tpBigInt numbers.
    ''' </summary>
    Public Sub gw_numeropessoas()
        On Error Resume Next

        _statusTexto = "Tabela gw_numeropessoas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "qtd", TipoCampoTabela.Decimal)

        ' Five indexes, including numero_fechamento and data_base. periodo is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "numero_fechamento", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_numeropessoas", "data_base", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Five columns: descricao, excluido, idloja, comissao_servico as Decimal, and dia_pagamento as
    ''' VARCHAR 100.
    ''' </summary>
    Public Sub gw_orcamento_cadcomissao()
        On Error Resume Next

        _statusTexto = "Tabela gw_orcamento_cadcomissao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "comissao_servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "dia_pagamento", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_orcamento_cadcomissao", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' The largest table in the file: 56 columns plus the key and 6 indexes, so 63
    ''' CriaQueryProcedure results are joined into one string. Eleven of the cartao_ VARCHAR columns
    ''' pass the extra empty-string and True arguments. cartao_valor is Decimal and
    ''' cartao_returnmessage is mediumtext.
    ''' </summary>
    Public Sub gw_pagamento_delivery_local()
        On Error Resume Next

        _statusTexto = "Tabela gw_pagamento_delivery_local..."

        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "app_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "bairro", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "baixa", TipoCampoTabela.checkbox, 1)
        ' The first of the eleven cartao_ columns built with the two extra arguments.
        ' cartao_datahora, cartao_pagamento_online, cartao_returnmessage and cartao_valor use
        ' other types and do not take them.
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_authorizationcode", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_eci", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_nome", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_numero", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_operadora", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_pagamento_online", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_paymentid", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_proofofsale", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_returncode", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_returnmessage", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_status", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_tid", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_validade", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cartao_valor", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cidade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "cod_pag", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "codigo_cliente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "data_base", TipoCampoTabela.DATA)
        ' Four datahora columns come next to each other: data_delivery, data_operacao and
        ' data_recepcao, with previsao_entrega further down. hora_inicial, hora_final and dif_hora
        ' are VARCHAR, not time types.
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "data_delivery", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "data_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "data_recepcao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "descricao_pag", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "dif_hora", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "endereco", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "formaweb", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "hora_final", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "hora_inicial", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "idlojaentrega", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        ' Besides numero_pedido, the order has numero_controle, numero_pedido_alterado,
        ' numero_pedido_temp and numero_portal_web, all tpBigInt. Only numero_pedido and
        ' numero_controle are indexed below.
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_controle", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_pedido_alterado", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_pedido_temp", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_portal_web", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "obsweb", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "pedido_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "previsao_entrega", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "retira_balcao", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "taxa_entrega", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "tempo_entrega", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "tipo_pag", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "total_desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "total_geral", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "total_pedido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "troco", TipoCampoTabela.Decimal)

        ' Six indexes: idloja, numero_caixa, numero_pedido, numero_controle, data_base and
        ' excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "numero_controle", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pagamento_delivery_local", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Fourteen columns. cod_cliente is VARCHAR 100 and credito is Decimal. periodo is VARCHAR
    ''' here, while most tables in this file declare periodo as tpBigInt.
    ''' </summary>
    Public Sub gw_penduras_credito()
        On Error Resume Next

        _statusTexto = "Tabela gw_penduras_credito..."

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "cod_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "credito", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "telefone", TipoCampoTabela.VARCHAR, 100)

        ' Only idloja and numero_abertura are indexed. numero_pedido and numero_caixa are not.
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_credito", "numero_abertura", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Two tpBigInt columns, idloja and numero_fechamento_pago.
    ''' </summary>
    Public Sub gw_penduras_pagas()
        On Error Resume Next

        _statusTexto = "Tabela gw_penduras_pagas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_pagas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_pagas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_pagas", "numero_fechamento_pago", TipoCampoTabela.tpBigInt, 20)

        ' idloja is the only index.
        superQuery += utilitarios.CriaQueryProcedure("gw_penduras_pagas", "idloja", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Four columns. configuracoes is mediumtext and perfil is VARCHAR 100.
    ''' </summary>
    Public Sub gw_perfil()
        On Error Resume Next

        _statusTexto = "Tabela gw_perfil..."

        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "configuracoes", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "perfil", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido. perfil is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns. idloja_config is a second tpBigInt store column next to idloja, and
    ''' visualizar is a checkbox.
    ''' </summary>
    Public Sub gw_perfil_empresas()
        On Error Resume Next

        _statusTexto = "Tabela gw_perfil_empresas..."

        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "idloja_config", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "perfil", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "razao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "visualizar", TipoCampoTabela.checkbox, 1)

        ' Only idloja and excluido are indexed. idloja_config and perfil are not.
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_empresas", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Seven columns. estoque is tpBigInt here, while gw_checkout_config declares its estoque as
    ''' VARCHAR with the extra arguments.
    ''' </summary>
    Public Sub gw_perfil_estoque()
        On Error Resume Next

        _statusTexto = "Tabela gw_perfil_estoque..."

        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "estoque", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "perfil", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_perfil_estoque", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' idloja and numero_caixa, both indexed, 5 entries in total.
    ''' </summary>
    Public Sub gw_pizzanumero()
        On Error Resume Next

        _statusTexto = "Tabela gw_pizzanumero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_pizzanumero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_pizzanumero", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_pizzanumero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_pizzanumero", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_pizzanumero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Single numero_caixa column with one index.
    ''' </summary>
    Public Sub gw_portaria_numero()
        On Error Resume Next

        _statusTexto = "Tabela gw_portaria_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_numero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. qtd, total and valor_unitario are Decimal, und and descricao_produto are
    ''' VARCHAR, and numero_geracao is tpBigInt. There is no excluido column.
    ''' </summary>
    Public Sub gw_portaria_produto()
        On Error Resume Next

        _statusTexto = "Tabela gw_portaria_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "numero_geracao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "und", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "valor_unitario", TipoCampoTabela.Decimal)

        ' Indexes idloja, numero_caixa and codigo_produto. numero_geracao is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_portaria_produto", "codigo_produto", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. descricao_pag is mediumtext, id_pag is tpBigInt, tipo_pag is VARCHAR and valor
    ''' is Decimal.
    ''' </summary>
    Public Sub gw_prefechamento()
        On Error Resume Next

        _statusTexto = "Tabela gw_prefechamento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "descricao_pag", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "id_pag", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "tipo_pag", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "valor", TipoCampoTabela.Decimal)

        ' Indexes idloja, numero_caixa and numero_fechamento.
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_prefechamento", "numero_fechamento", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Forty-five columns plus 6 indexes and the key, 52 entries in the text. The first 21 columns
    ''' are in alphabetical order. From bairro onward a second alphabetical run follows, holding
    ''' address, client and product-grouping fields. Many of these use texto: bairro, cidade,
    ''' complemento_endereco, endereco, grupo, local_impressao, nome_gerente, the four plano
    ''' columns, setor_venda and subgrupo.
    ''' </summary>
    Public Sub gw_produto_mov()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_mov..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "acrescimo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "baixa", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "licenca_interna", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "nome_atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "obs_produto", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "total_produto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "bairro", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "cidade", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        ' codigo_cliente uses TipoCampoTabela.INTEIRO with size 11, not tpBigInt 20 as in most
        ' tables. gw_recebimento_mov is the only other table here that does the same.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "complemento_endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "cpf_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "datahora_pedido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "endereco", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "grupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "local_impressao", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "nome_gerente", TipoCampoTabela.texto)
        ' numero_caixa is added in the second run of columns. It is not among the indexes below.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_end", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "plano1", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "plano2", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "plano3", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "plano4", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "setor_venda", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "subgrupo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "telefone", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "und_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "unitario", TipoCampoTabela.Decimal)

        ' Six indexes: idloja, numero_pedido, numero_abertura, codigo_produto, data_base and
        ' excluido. mesa and numero_caixa are not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mov", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eight columns, pairing codigo_principal with descricao_principal and adding descricao_mult.
    ''' No product code other than codigo_principal is stored.
    ''' </summary>
    Public Sub gw_produto_mult()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_mult..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "codigo_principal", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "descricao_mult", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "descricao_principal", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido. codigo_principal is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_mult", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Ten columns. fator and valor are Decimal, numero_tabela is tpBigInt, and titulo and
    ''' ponto_venda are VARCHAR 100.
    ''' </summary>
    Public Sub gw_produto_tabela()
        On Error Resume Next

        _statusTexto = "Tabela gw_produto_tabela..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "titulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "fator", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "numero_tabela", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "ponto_venda", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "valor", TipoCampoTabela.Decimal)

        ' Indexes idloja and excluido. numero_tabela is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produto_tabela", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Twenty columns. There are two datahora columns, dataexcluido and datahora. motivo is
    ''' mediumtext. qtd, total and unitario are Decimal. There is no excluido column here.
    ''' </summary>
    Public Sub gw_produtos_excluidos()
        On Error Resume Next

        _statusTexto = "Tabela gw_produtos_excluidos..."

        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "dataexcluido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "descricao_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "motivo", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "qtd", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "unitario", TipoCampoTabela.Decimal)

        ' Seven indexes, including mesa and codigo_produto, for 28 entries with the key.
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_produtos_excluidos", "mesa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Forty columns. Several amounts come in pairs of a plain and a _bruto column,
    ''' cartao/cartao_bruto, cheque/cheque_bruto, dinheiro/dinheiro_bruto, liquido/liquido_bruto,
    ''' total_produto/total_produto_bruto and total_recebimento/total_recebimento_bruto, all
    ''' Decimal. The flags app_web, cartao_pagamento_online, excluido, fechado and pedido_web are
    ''' checkboxes.
    ''' </summary>
    Public Sub gw_recebimento_caixa()
        On Error Resume Next

        _statusTexto = "Tabela gw_recebimento_caixa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "app_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cartao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cartao_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cartao_pagamento_online", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cheque", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cheque_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "codigo_atendente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "codigo_cliente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cortesia", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "cupom", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "dinheiro", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "dinheiro_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "liquido_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "nome_atendente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_portal_web", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "pedido_web", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "pendura", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "periodo", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "ticket", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "total_produto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "total_produto_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "total_recebimento", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "total_recebimento_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "troco", TipoCampoTabela.Decimal)

        ' Six indexes: idloja, numero_caixa, numero_pedido, numero_abertura, data_base and
        ' excluido, for 47 entries with the key.
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_caixa", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Thirty-two columns. The first ten are alphabetical, and a second alphabetical run starts at
    ''' cartao. periodo is VARCHAR here, as in gw_penduras_credito, while gw_recebimento_caixa uses
    ''' tpBigInt for its periodo.
    ''' </summary>
    Public Sub gw_recebimento_mov()
        On Error Resume Next

        _statusTexto = "Tabela gw_recebimento_mov..."

        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "desconto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "liquido", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "total_produto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "cartao", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "cheque", TipoCampoTabela.Decimal)
        ' codigo_cliente uses INTEIRO with size 11, matching gw_produto_mov and differing from the
        ' tpBigInt codigo_cliente of gw_recebimento_caixa.
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "codigo_cliente", TipoCampoTabela.INTEIRO, 11)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "cortesia", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "cpf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "datahora_excluido", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "dinheiro", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "nome_cliente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "nota_motivo", TipoCampoTabela.texto)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "nota_serie", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "pendura", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "periodo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "status_ecf", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "ticket", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "total_produto_bruto", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "troco", TipoCampoTabela.Decimal)

        ' Four indexes: idloja, numero_pedido, numero_abertura and excluido. numero_caixa is a
        ' column here but not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_recebimento_mov", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Single numero_caixa column with one index.
    ''' </summary>
    Public Sub gw_sat_numero()
        On Error Resume Next

        _statusTexto = "Tabela gw_sat_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_numero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_numero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Six columns: operator code and name, datahora, excluido, idloja and setor.
    ''' </summary>
    Public Sub gw_setores_comanda()
        On Error Resume Next

        _statusTexto = "Tabela gw_setores_comanda..."

        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "setor", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_setores_comanda", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns. fechamentos and previa_movimento are tpBigInt, and ddd, telefone and
    ''' nome_completo are VARCHAR 100.
    ''' </summary>
    Public Sub gw_sms_config()
        On Error Resume Next

        _statusTexto = "Tabela gw_sms_config..."

        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "ddd", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "fechamentos", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "nome_completo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "previa_movimento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "telefone", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, numero_caixa and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_sms_config", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eleven columns. comando is mediumtext and finalizado is a checkbox. finalizacao,
    ''' numero_documento and numero_transacao are VARCHAR with the extra empty-string and True
    ''' arguments. codigo_rede_autorizadora, fantasia and razao are plain VARCHAR.
    ''' </summary>
    Public Sub gw_tef_operacao()
        On Error Resume Next

        _statusTexto = "Tabela gw_tef_operacao..."

        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "codigo_rede_autorizadora", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "comando", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "fantasia", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "finalizacao", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "finalizado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_documento", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_transacao", TipoCampoTabela.VARCHAR, 100, "", True)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "razao", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, numero_caixa and numero_pedido. numero_transacao is not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_tef_operacao", "numero_pedido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Two tpBigInt columns, idloja and numero_abertura, both indexed.
    ''' </summary>
    Public Sub gw_teflog()
        On Error Resume Next

        _statusTexto = "Tabela gw_teflog..."

        superQuery += utilitarios.CriaQueryProcedure("gw_teflog", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_teflog", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_teflog", "numero_abertura", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_teflog", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_teflog", "numero_abertura", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Single numero_caixa column with one index.
    ''' </summary>
    Public Sub gw_terminal_numero()
        On Error Resume Next

        _statusTexto = "Tabela gw_terminal_numero..."

        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_numero", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_numero", "numero_caixa", TipoCampoTabela.tpBigInt, 20)

        superQuery += utilitarios.CriaQueryProcedure("gw_terminal_numero", "numero_caixa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eight columns. troco is Decimal and pendente is a checkbox. There is no excluido column.
    ''' </summary>
    Public Sub gw_troco()
        On Error Resume Next

        _statusTexto = "Tabela gw_troco..."

        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "troco", TipoCampoTabela.Decimal)

        ' Indexes idloja, numero_caixa and numero_abertura.
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco", "numero_abertura", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Thirteen columns: manager and operator codes and names, data_base, datahora, the excluido
    ''' and fechado checkboxes, idloja, numero_abertura, numero_caixa, setor and a Decimal valor.
    ''' </summary>
    Public Sub gw_troco_extra()
        On Error Resume Next

        _statusTexto = "Tabela gw_troco_extra..."

        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "cod_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "fechado", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "numero_abertura", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "setor", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "valor", TipoCampoTabela.Decimal)

        ' Five indexes, adding data_base and excluido to the three used by gw_troco.
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "numero_abertura", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_troco_extra", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Ten columns. sequencia is tpBigInt, and nome_produto and titulo are VARCHAR 100.
    ''' </summary>
    Public Sub gw_venda_favorito()
        On Error Resume Next

        _statusTexto = "Tabela gw_venda_favorito..."

        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "nome_produto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "sequencia", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "titulo", TipoCampoTabela.VARCHAR, 100)

        ' Five indexes, including sequencia. It is the only table besides gw_abertura_sequencia
        ' that indexes a sequencia column.
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "codigo_produto", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "excluido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito", "sequencia", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Seven columns, a subset of gw_venda_favorito without codigo_produto, nome_produto or
    ''' sequencia.
    ''' </summary>
    Public Sub gw_venda_favorito_ativo()
        On Error Resume Next

        _statusTexto = "Tabela gw_venda_favorito_ativo..."

        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "titulo", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, numero_caixa and excluido.
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_venda_favorito_ativo", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Seventeen columns. bloqueio is a checkbox. datadesbloqueio and datahora are datahora.
    ''' motivo_bloqueio and motivo_desbloqueio are mediumtext. servico, total and total_servico are
    ''' Decimal. There is no excluido column.
    ''' </summary>
    Public Sub gw_vendas_bloqueio()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_bloqueio..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "bloqueio", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "codigo_gerente", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "datadesbloqueio", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "motivo_bloqueio", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "motivo_desbloqueio", TipoCampoTabela.mediumtext)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "nome_gerente", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "numero_cartao", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "servico", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "total_servico", TipoCampoTabela.Decimal)

        ' Four indexes: idloja, numero_caixa, numero_pedido and data_base. numero_cartao is not
        ' indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_bloqueio", "data_base", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Five columns: codigo_produto, data_operacao as datahora, descricao, idloja and status as
    ''' VARCHAR 100.
    ''' </summary>
    Public Sub gw_vendas_ifood_produto()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_ifood_produto..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "data_operacao", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "status", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja and codigo_produto.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_ifood_produto", "codigo_produto", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Nine columns. inicio and final are tpBigInt, and modulo is VARCHAR.
    ''' </summary>
    Public Sub gw_vendas_mapa()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_mapa..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "final", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "inicio", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "modulo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "nome_operador", TipoCampoTabela.VARCHAR, 100)

        ' Indexes idloja, data_base and excluido. inicio and final are not indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_mapa", "excluido", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Thirteen columns. balcao_pendente is a checkbox. total, valor_delivery and valor_mesa are
    ''' Decimal. fantasia_empresa and razao_empresa are VARCHAR 100. There is no excluido column.
    ''' </summary>
    Public Sub gw_vendas_movimento_pendente()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_movimento_pendente..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "balcao_pendente", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "fantasia_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "numero_caixa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "numero_fechamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "razao_empresa", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "valor_delivery", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "valor_mesa", TipoCampoTabela.Decimal)

        ' Four indexes: idloja, numero_caixa, numero_fechamento and data_base.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "numero_caixa", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "numero_fechamento", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_movimento_pendente", "data_base", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Eighteen columns. It holds two product references, id_produto and codigo_produto, both
    ''' tpBigInt. qtd_consumo, qtd_vendida, total and valor_unitario are Decimal. qtd_consumo_texto
    ''' is VARCHAR. The first eight columns are in alphabetical order, and a second run begins at
    ''' codigo_operador.
    ''' </summary>
    Public Sub gw_vendas_parcial()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_parcial..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "id_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "codigo_produto", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "qtd_consumo", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "qtd_consumo_texto", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "qtd_vendida", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "total", TipoCampoTabela.Decimal)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "unidade", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "valor_unitario", TipoCampoTabela.Decimal)

        ' Four indexes: idloja, numero_pedido, excluido and mesa. Neither product reference is
        ' indexed.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "excluido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial", "mesa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Thirteen columns. id_forma_pagamento is tpBigInt, tipo and descricao are VARCHAR, and valor
    ''' is Decimal. This is the last routine in the list, and its AtualizaStatus event reports 74 of
    ''' 75 done.
    ''' </summary>
    Public Sub gw_vendas_parcial_pagamento()
        On Error Resume Next

        _statusTexto = "Tabela gw_vendas_parcial_pagamento..."

        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "", TipoCampoTabela.pk)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "codigo_operador", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "data_base", TipoCampoTabela.DATA)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "datahora", TipoCampoTabela.datahora)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "descricao", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "excluido", TipoCampoTabela.checkbox, 1)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "id_forma_pagamento", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "idloja", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "mesa", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "nome", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "nome_operador", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "numero_pedido", TipoCampoTabela.tpBigInt, 20)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "tipo", TipoCampoTabela.VARCHAR, 100)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "valor", TipoCampoTabela.Decimal)

        ' Five indexes: idloja, numero_pedido, data_base, excluido and mesa, for 19 entries with
        ' the key.
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "idloja", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "numero_pedido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "data_base", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "excluido", TipoCampoTabela.Indice)
        superQuery += utilitarios.CriaQueryProcedure("gw_vendas_parcial_pagamento", "mesa", TipoCampoTabela.Indice)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        ' This is the last reset of the run. superQuery is left empty once TabelasPadrao's loop
        ' finishes.
        superQuery = ""
    End Sub
End Class
