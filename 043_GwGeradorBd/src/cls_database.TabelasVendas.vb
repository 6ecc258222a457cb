' Builds schema batches for a group of sale and configuration tables and sends each one to the
' class's MySQL connection. Each method follows the same sequence: it sets _statusTexto, appends
' the string returned by utilitarios.CriaQueryProcedure for each field to the shared superQuery
' field, runs that text through utilitarios.RealizaConecaoMysqlDataTable with localConexao and
' _idLojaBd, and then resets superQuery to empty. superQuery is class state, so anything a caller
' left in it goes out with the next batch. The reset after each run keeps one table's entries out
' of the next. gw_vendas repeats this pattern in a loop over five tables, and each method runs
' under On Error Resume Next, so a failing statement is skipped and the remaining steps still run.
Imports MySql.Data.MySqlClient
Imports GwCadastro.Cadastros
Imports CytaRio.Funcoes


Partial Public Class cls_database


    ''' <summary>
    ''' Walks five tables in a fixed order (gw_vendas, gw_vendas_acumulado, gw_vendas_mobile,
    ''' gw_vendas_integracao, gw_vendas_log) and gives each the same field list and one batch run.
    ''' The current table name drives the order: the If chain at the bottom of the loop picks the
    ''' next name from it, and procedimentoCriado marks that the last name has been chosen, so the
    ''' pass after that is the final one.
    ''' </summary>
    Public Sub gw_vendas()
        ' An error raised by any call in the loop, including GwVendasCamposBase or either database
        ' call, skips only that statement and execution carries on, so one table failing does not
        ' stop the rest of the sequence.
        On Error Resume Next
        ' Becomes True only when gw_vendas_log is chosen, and the pass for that table then reaches
        ' the Else branch and leaves the loop. Without it the If chain would find no match for
        ' gw_vendas_log and the Do loop would repeat that table without end.
        Dim procedimentoCriado As Boolean = False
        Dim tabela As String = "gw_vendas"

        Do
            ' Recomputed on each pass; for example, the third pass shows "Tabela
            ' gw_vendas_mobile...".
            _statusTexto = "Tabela " + tabela + "..."

            ' GwVendasCamposBase is called for the four follow-on tables but not for gw_vendas
            ' itself, and it runs before this method's own entries are appended.
            If tabela = "gw_vendas_acumulado" OrElse tabela = "gw_vendas_mobile" OrElse tabela = "gw_vendas_integracao" OrElse tabela = "gw_vendas_log" Then
                GwVendasCamposBase(tabela)
            End If

            ' As in the other methods here, the tcMensagem entry with an empty field name is
            ' appended first, ahead of the field entries.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "", GwEnum.Enuns.TipoCampoTabela.tcMensagem, 0)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "imprimir_cancelamento", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)

            ' Exclusion operator and manager fields come in code/name pairs: integers of size 20
            ' and strings of size 100. The kds, checkout and painel stages below repeat the same
            ' pairing.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "codigo_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "nome_operador_exclusao", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "codigo_gerente_exclusao", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "nome_gerente_exclusao", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "numero_terminal_exclusao", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "produto_balanca", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "observacao", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_localizador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            ' Unlike most entries, kds_pendente and imprimir_pedido pass a fifth argument of 1.
            ' Later entries pass it as the string "0" or the number 0.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pendente", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pendente_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pendente_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pendente_nome_operador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pronto", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pronto_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pronto_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pronto_nome_operador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_entregue", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_entregue_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_entregue_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_entregue_nome_operador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "imprimir_pedido", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, 1)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "local_pedido", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "impressao_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "tipo_app", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "datahora_pag_app", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "data_pag_app", GwEnum.Enuns.TipoCampoTabela.tcData, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_id", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_numero_pedido", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "cliente_email", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "checkout", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "checkout_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "checkout_nome_operador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "checkout_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "anotacao", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_pronto", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_datahora", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_codigo_operador", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_nome_operador", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_novo", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "agendado", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
            ' tcDatetime differs only in letter case from the tcDateTime used elsewhere. Visual
            ' Basic identifiers are case-insensitive, so both name the same enum member.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "datahora_preparo", GwEnum.Enuns.TipoCampoTabela.tcDatetime, 0)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "mesa_agrupamento", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "mesa_agrupamento_numero_pedido", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "cliente_foto", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "setor_estoque", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "guid_tablet", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "delivery_zona", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "impressao_individual", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, "0")

            superQuery += utilitarios.CriaQueryProcedure(tabela, "token_cliente", GwEnum.Enuns.TipoCampoTabela.tcString, 255)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "impressao_excluido_caixa", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, "0")

            superQuery += utilitarios.CriaQueryProcedure(tabela, "codigo_barras", GwEnum.Enuns.TipoCampoTabela.tcString, 100)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_codigo_coleta", GwEnum.Enuns.TipoCampoTabela.tcString, 255)

            superQuery += utilitarios.CriaQueryProcedure(tabela, "produto_servico", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, 0)
            ' No size is given here, so the size comes from the default of CriaQueryProcedure's
            ' optional parameter rather than the 100 used for most strings.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "estacionamento_ticket_placa", GwEnum.Enuns.TipoCampoTabela.tcString)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "numero_pedido_fast", GwEnum.Enuns.TipoCampoTabela.tcInteiro, 20, 0)
            ' Set by 038's trigger (Funcoes.AddTrigger) on each update of a sale, as pendente_exportacao marks the registrations.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "pendente_exportacao", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, 0)

            ' A second run of entries, all tcBinario, starts here. Most of these names repeat
            ' fields appended above with another type, so the same column name appears twice in
            ' the batch. setor_lancamento, integracao_guid and ecf_iptt are not in this method's
            ' earlier list.
            superQuery += utilitarios.CriaQueryProcedure(tabela, "produto_servico", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "estacionamento_ticket_placa", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "setor_lancamento", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_guid", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "produto_balanca", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "observacao", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "kds_pendente", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "imprimir_pedido", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "data_pag_app", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_id", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "checkout", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "integracao_numero_pedido", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "painel_pronto", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "agendado", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "guid_tablet", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "token_cliente", GwEnum.Enuns.TipoCampoTabela.tcBinario)
            superQuery += utilitarios.CriaQueryProcedure(tabela, "ecf_iptt", GwEnum.Enuns.TipoCampoTabela.tcBinario)

            'Update das tabelas antigas....
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE " + tabela + " MODIFY COLUMN nome_completo_cliente VARCHAR(255) NOT NULL DEFAULT ''", localConexao, _idLojaBd)

            ' One execution per table. The ALTER just above runs first and on its own, through
            ' localConexao and _idLojaBd like the batch, and it repeats on every pass.
            utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd)

            ' Clearing here keeps each pass's batch limited to its own table. Without it, the next
            ' table's run would resend every entry built for the earlier ones.
            superQuery = ""


            ' Trace: gw_vendas, then gw_vendas_acumulado, gw_vendas_mobile, gw_vendas_integracao,
            ' and gw_vendas_log with the flag set. The log pass then takes the Else branch and
            ' exits, so five batches run in total.
            If procedimentoCriado = False Then
                If tabela = "gw_vendas" Then
                    tabela = "gw_vendas_acumulado"

                ElseIf tabela = "gw_vendas_acumulado" Then
                    tabela = "gw_vendas_mobile"
                ElseIf tabela = "gw_vendas_mobile" Then
                    tabela = "gw_vendas_integracao"
                ElseIf tabela = "gw_vendas_integracao" Then
                    tabela = "gw_vendas_log"
                    ' The flag is set together with the last name, not after that table is
                    ' processed, so gw_vendas_log still gets a full pass before Exit Do.
                    procedimentoCriado = True
                End If
            Else
                Exit Do
            End If
        Loop


    End Sub

    ''' <summary>
    ''' Builds and runs one batch for mirevel_app. Anything already in superQuery when this
    ''' starts is sent along with it.
    ''' </summary>
    Public Sub mirevel_app()

        ' Each failing statement below is skipped, so a failing ALTER still lets the batch run,
        ' and superQuery is still cleared afterwards.
        On Error Resume Next


        _statusTexto = "Tabela Gw Config App..."
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "", GwEnum.Enuns.TipoCampoTabela.tcMensagem)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_importacao_automatica", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_imprimir_pedido", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1)
        ' The trailing comma leaves the next optional argument empty, and Visual Basic fills it
        ' with that parameter's declared default, the same as omitting it.
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_imprimir_expedicao", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_imprimir_cartao", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_baixa_automatica", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_imprimir_danfe", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "app_enviar_email", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "nao_controlar_entrega", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 1, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_authorizationCode", GwEnum.Enuns.TipoCampoTabela.tcString, 255, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_userCode", GwEnum.Enuns.TipoCampoTabela.tcString, 255, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_authorizationCodeVerifier", GwEnum.Enuns.TipoCampoTabela.tcString, 255, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_token", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_data_expiracao_token", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_refresh_token", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "ifood_data_expiracao_refresh_token", GwEnum.Enuns.TipoCampoTabela.tcDateTime, 0, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "obs", GwEnum.Enuns.TipoCampoTabela.tcString, 255, )
        superQuery += utilitarios.CriaQueryProcedure("mirevel_app", "nome_loja", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0, )


        ' Sent as its own command before the batch, so it acts on ifood_token as the column stands
        ' before the batch's entry for that column is run.
        utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE mirevel_app MODIFY ifood_token TEXT not null;", localConexao, _idLojaBd)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd)

        ' Reset so the next method that appends to superQuery starts from empty.
        superQuery = ""


    End Sub


    ''' <summary>
    ''' Builds and runs one batch for gw_impressor: a tcMensagem header plus local_impressao and
    ''' posicao_mesa. No separate ALTER is run here.
    ''' </summary>
    Public Sub GwImpressor()

        On Error Resume Next


        _statusTexto = "Tabela Gw Configuração..."
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "", GwEnum.Enuns.TipoCampoTabela.tcMensagem)
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "local_impressao", GwEnum.Enuns.TipoCampoTabela.tcString, 100)
        ' posicao_mesa is the only tcShort entry in this file, and it is given a size of 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_impressor", "posicao_mesa", GwEnum.Enuns.TipoCampoTabela.tcShort, 0)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd)

        superQuery = ""


    End Sub


    ''' <summary>
    ''' Builds and runs one batch for gw_ifood_negociacao: the field entries, then two tcBinario
    ''' entries, all sent together and then cleared from superQuery.
    ''' </summary>
    Public Sub GwIfoodNegociacao()

        On Error Resume Next


        _statusTexto = "Tabela gw_ifood_negociacao..."
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "", GwEnum.Enuns.TipoCampoTabela.tcMensagem)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "idloja", GwEnum.Enuns.TipoCampoTabela.tcBoolean, 0)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "guid_pedido", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "id_evento", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "id_disputa", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "handshake_type", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "timeout_action", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "handshake_group", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "action", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        ' metadata is the only tcJson entry in this file. Like the tcMemo and tcDateTime entries,
        ' it is passed a size of 0.
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "metadata", GwEnum.Enuns.TipoCampoTabela.tcJson, 0)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "status", GwEnum.Enuns.TipoCampoTabela.tcString, 255)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "motivo", GwEnum.Enuns.TipoCampoTabela.tcMemo, 0)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "tipo", GwEnum.Enuns.TipoCampoTabela.tcString, 255)

        ' As in gw_vendas, tcBinario entries follow the field list. idloja appears both here and
        ' above; id_pedido appears only here.
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "idloja", GwEnum.Enuns.TipoCampoTabela.tcBinario)
        superQuery += utilitarios.CriaQueryProcedure("gw_ifood_negociacao", "id_pedido", GwEnum.Enuns.TipoCampoTabela.tcBinario)


        ' Any text a caller left in superQuery goes out with this batch as well, because the
        ' method appends to superQuery instead of starting it from empty.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd)

        superQuery = ""


    End Sub

End Class
