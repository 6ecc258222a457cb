' Builds column and index fragments for six MySQL tables by chaining calls to
' utilitarios.CriaQueryProcedure into the shared superQuery string, one batch per table. Each
' method first sets _statusTexto to name the table in work. It then hands the whole batch to
' utilitarios.RealizaConecaoMysqlDataTable over localConexao, for the store in _idLojaBd and the
' evrafen database, and empties superQuery so the next batch starts from nothing. In every batch
' the index fragments come after all column fragments. On Error Resume Next in each method lets a
' failing fragment or connection pass without stopping the method or reaching the caller.
Imports MySql.Data.MySqlClient
Imports CytaRio.Funcoes
Imports Microsoft.Web.Administration
Imports GwEnum.Enuns

Partial Public Class cls_database

    ''' <summary>
    ''' Starts appending with &amp;= rather than assigning, unlike gw_cardapio_digital_config and
    ''' gw_cardapio_digital. Whatever superQuery already holds is therefore sent in this same batch,
    ''' so it must be empty when this method is called.
    ''' </summary>
    Public Sub gw_vendas_gerente()
        ' Any error moves on to the next statement, so the reset of superQuery at the end still
        ' runs even if the connection call fails.
        On Error Resume Next
        _statusTexto = "Tabela Gw Gerente Virtual..."
        ' The first fragment for a table always passes an empty column name with numero_longo;
        ' every method in this class opens its table's batch this way.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "", TipoCampoTabela.numero_longo, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "modulo", TipoCampoTabela.texto, 100, "", False)
        ' idloja is a numero_medio of size 20 here, while both digital-menu tables below declare
        ' idloja as caractere with size 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "idloja", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "fantasia", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "razao", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_abertura_caixa", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_pedido", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_controle", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "mesa", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "status", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "data_base", TipoCampoTabela.data, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "datahora", TipoCampoTabela.data_horario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "subtotal", TipoCampoTabela.numero_fracionado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "desconto", TipoCampoTabela.numero_fracionado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "acrescimo", TipoCampoTabela.numero_fracionado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "servico", TipoCampoTabela.numero_fracionado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "total_com_servico", TipoCampoTabela.numero_fracionado, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "qtd_pessoas", TipoCampoTabela.numero_medio, 20, "", False)
        ' enviado and monitora are single-character flags, and both are indexed below.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "enviado", TipoCampoTabela.caractere, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "codigo_operador", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "nome_operador", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "datahora_envio", TipoCampoTabela.data_horario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "ocorrencia", TipoCampoTabela.texto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "monitora", TipoCampoTabela.caractere, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "mesa_agrupamento", TipoCampoTabela.texto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_pedido_agrupamento", TipoCampoTabela.texto, 200, "", False)
        ' pendente_gerenciador (1) and exportado (0) are the only columns in this table whose
        ' fifth argument is a number instead of the empty string.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "pendente_gerenciador", TipoCampoTabela.caractere, 1, 1, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "exportado", TipoCampoTabela.caractere, 1, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_pedido_origem", TipoCampoTabela.numero_medio, 20, "", False)
        ' Twelve index fragments follow, each naming a column declared above and passing size 0,
        ' since the column itself already carries its type and length.
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "idloja", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_abertura_caixa", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_pedido", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_controle", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "mesa", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "status", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "data_base", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "datahora", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "enviado", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "monitora", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "pendente_gerenciador", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_vendas_gerente", "numero_pedido_origem", TipoCampoTabela.indice, 0, "", False)
        ' All the fragments for this table run in this one call, against the evrafen database
        ' for the store in _idLojaBd.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        ' Cleared even after a failed call, because On Error Resume Next still reaches this line;
        ' the next method then does not resend these fragments.
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Sends the same column and index set to three tables in turn: gw_caixa_detalha,
    ''' gw_caixa_detalha_acumulado and gw_caixa_detalha_integracao.
    ''' </summary>
    Public Sub gw_caixa_detalha()

        On Error Resume Next
        ' Set only when the third table name is chosen, so the pass after that is the last one.
        Dim terminado As Boolean = False
        Dim tabela = "gw_caixa_detalha"
        ' Trace: pass 1 sends gw_caixa_detalha and switches to the acumulado table; pass 2 sends
        ' acumulado, switches to integracao and sets terminado; pass 3 sends integracao and then
        ' leaves the loop.
        Do
            _statusTexto = "Tabela " & tabela & "..."

            ' On the first pass this appends to whatever superQuery already holds. Later passes
            ' start empty because superQuery is cleared after each send.
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.numero_longo, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "integracao_codigo_pagamento", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "pago_online", TipoCampoTabela.caractere, 1, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "texto_pagamento", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech", TipoCampoTabela.caractere, 1, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_autorizacao", TipoCampoTabela.texto, 200, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_status", TipoCampoTabela.texto, 200, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_qrcode", TipoCampoTabela.texto_longo, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_nome", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_referencia", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "fintech_cancelamento_id", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "importado", TipoCampoTabela.caractere, 1, "", False)

            superQuery &= utilitarios.CriaQueryProcedure(tabela, "emissor_chave", TipoCampoTabela.texto, 100, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "emissor_chave_canc", TipoCampoTabela.texto, 100, "", False)

            ' id_pagamento_parcial and codigo_gerente pass size 0, while the other numero_medio
            ' columns in this file mostly pass 20.
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "id_pagamento_parcial", TipoCampoTabela.numero_medio, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "token_cliente", TipoCampoTabela.texto, 255, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "pendura_credito", TipoCampoTabela.caractere, 1, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_gerente", TipoCampoTabela.numero_medio, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_gerente", TipoCampoTabela.texto, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "numero_voucher", TipoCampoTabela.texto, 0, "", False)

            'parcelamento
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "tef_parcelado", TipoCampoTabela.caractere, 1, 1, False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "tef_tipo_parcelamento", TipoCampoTabela.texto, 0, "", False)


            'fast
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "numero_pedido_fast", TipoCampoTabela.numero_medio, 20, 0, False)
            ' Only importado and token_cliente are indexed in each of the three tables.
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "importado", TipoCampoTabela.indice, 0, "", False)
            superQuery &= utilitarios.CriaQueryProcedure(tabela, "token_cliente", TipoCampoTabela.indice, 0, "", False)

            ' Runs once per pass, so each of the three tables is sent as its own batch with its
            ' own name in every fragment.
            utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
            ' Must be emptied before the next pass, or the following table's batch would also
            ' carry the previous table's fragments.
            superQuery = ""

            ' The name changes only after the send, so the new name is used by the next pass; an
            ' unmatched name would leave tabela unchanged, but only the two names tested here are
            ' ever assigned.
            If Not terminado Then
                If tabela = "gw_caixa_detalha" Then
                    tabela = "gw_caixa_detalha_acumulado"
                ElseIf tabela = "gw_caixa_detalha_acumulado" Then
                    tabela = "gw_caixa_detalha_integracao"
                    terminado = True
                End If
            Else
                ' Reached on the pass that started with terminado already True, which is the one
                ' that sent gw_caixa_detalha_integracao.
                Exit Do
            End If

        Loop

    End Sub

    ''' <summary>
    ''' Sends one batch for gw_cardapio_digital_config with no loop.
    ''' </summary>
    Public Sub gw_cardapio_digital_config()
        On Error Resume Next
        Dim terminado As Boolean = False
        Dim tabela = "gw_cardapio_digital_config"

        _statusTexto = "Tabela " & tabela & "..."
        ' Assigns with = rather than &=, so any text left in superQuery is discarded before this
        ' batch is built.
        superQuery = utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.numero_longo, 0, "", False)
        ' idloja is declared as caractere with size 0 here, and it is the table's only index
        ' below.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.caractere, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "razao", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "fantasia", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "img_logo", TipoCampoTabela.texto, 300, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "setor_cardapio", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "razao_social_tablet", TipoCampoTabela.texto, 100, "", False)
        ' pendente_exportacao has size 1 and the number 0 as its fifth argument.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "pendente_exportacao", TipoCampoTabela.caractere, 1, 0, False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.indice, 0, "", False)


        ' After the send superQuery is cleared, and the On Error Resume Next above still lets that
        ' line run after a failure.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        superQuery = ""

    End Sub


    ''' <summary>
    ''' Sends one batch for gw_cardapio_digital; like the config method it replaces superQuery
    ''' instead of appending to it.
    ''' </summary>
    Public Sub gw_cardapio_digital()
        On Error Resume Next
        Dim terminado As Boolean = False
        Dim tabela = "gw_cardapio_digital"

        _statusTexto = "Tabela " & tabela & "..."
        ' Opening fragment with an empty column name, the same as in every other table here.
        superQuery = utilitarios.CriaQueryProcedure(tabela, "", TipoCampoTabela.numero_longo, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.caractere, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "razao", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "fantasia", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora_cadastro", TipoCampoTabela.data_horario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "setor_cardapio", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "menu", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "icone", TipoCampoTabela.texto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "ordenacao_menu", TipoCampoTabela.numero_medio, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "grupo", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "subgrupo", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "submenu", TipoCampoTabela.texto, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "ordenacao_submenu", TipoCampoTabela.numero_medio, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "img_submenu", TipoCampoTabela.texto, 200, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "img_submenu_source", TipoCampoTabela.texto, 200, "", False)
        ' excluido passes the string "0" as its fifth argument, whereas pendente_exportacao below
        ' passes the number 0.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "excluido", TipoCampoTabela.caractere, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "datahora_exclusao", TipoCampoTabela.data_horario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_operador_exclusao", TipoCampoTabela.numero_medio, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "nome_operador_exclusao", TipoCampoTabela.texto, 100, "", False)
        ' pendente_exportacao has size 0 here but size 1 in gw_cardapio_digital_config.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "pendente_exportacao", TipoCampoTabela.caractere, 0, 0, False)
        ' Five index fragments follow the column fragments, keeping the same order as the other
        ' batches.
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "idloja", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "excluido", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "codigo_produto", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "titulo", TipoCampoTabela.indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure(tabela, "descricao", TipoCampoTabela.indice, 0, "", False)
        ' As in the other methods, one call sends the whole batch for this table, and superQuery
        ' is then emptied for whatever method runs next.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, "evrafen")
        superQuery = ""

    End Sub

End Class
