' Each method here builds a batch of table-definition fragments and runs it. It does so by
' appending one utilitarios.CriaQueryProcedure result per column, and then per Indice entry, to
' the shared superQuery field, and sending the combined string in a single
' utilitarios.RealizaConecaoMysqlDataTable call on the local connection. Every method follows the
' same order: set _statusTexto, append the Chave entry, append the typed columns, append the
' Indice entries, execute, then reset superQuery to an empty string. Because superQuery is class
' state that is only ever appended to with &=, anything already in it when a method starts is sent
' with that method's batch. The final reset is what keeps consecutive calls separate. Each method
' runs under On Error Resume Next, so a failing step is skipped silently and the later steps,
' including the reset, still run.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports CytaRio.Funcoes
Imports GwEnum.Enuns

Partial Public Class cls_database

    ''' <summary>
    ''' Start types here
    ''' </summary>
    Public Sub gw_produto_happy()
        ' With On Error Resume Next, a runtime error in any fragment call or in the execution just
        ' moves on to the next statement. One bad column therefore never stops the rest, and
        ' superQuery is still cleared at the end, but the error is not reported by this method.
        On Error Resume Next

        ' The status text is set before any fragment is built, so anything reading _statusTexto
        ' during the call sees this table's name. It is never cleared here, only overwritten by
        ' the next method.
        _statusTexto = "Tabela Gw GwProdutoHappy..."
        ' The entry with type Chave and an empty column name is always appended first, before any
        ' named column, in every method of this class shown here. Keep that position when adding
        ' tables.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "fantasia", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "razao", TipoCampoTabela.cotacao, 0, "", False)
        ' Across this file, every inteiro1 column passes 1 as the fourth argument, and every other
        ' type passes 0. Keep that pairing when adding a new flag column.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "excluido", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "datahora", TipoCampoTabela.dataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "codigo_operador", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "nome_operador", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "titulo", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "tipo_desconto", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "desconto", TipoCampoTabela.moeda, 0, "", False)
        ' pendente_exportacao is the only column in this file whose fifth argument is "0" instead
        ' of an empty string. Changing it affects only this column's fragment.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "pendente_exportacao", TipoCampoTabela.inteiro1, 1, "0", False)
        ' Each weekday from domingo to sabado gets three consecutive entries: an inteiro1 flag,
        ' then a start and an end time column. That gives 7 × 3 = 21 entries. Adding or reordering
        ' a day should keep the same triple.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "domingo", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "domingo_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "domingo_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "segunda", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "segunda_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "segunda_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "terca", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "terca_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "terca_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quarta", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quarta_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quarta_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quinta", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quinta_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "quinta_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sexta", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sexta_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sexta_hora_final", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sabado", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sabado_hora_inicio", TipoCampoTabela.time, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "sabado_hora_final", TipoCampoTabela.time, 0, "", False)
        ' balcao, mesa, cartao and delivery close the column list as four more inteiro1 flags,
        ' each with 1 as the fourth argument, like the weekday flags.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "balcao", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "mesa", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "cartao", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "delivery", TipoCampoTabela.inteiro1, 1, "", False)

        ' The Indice entries come after every column entry and reuse names already declared above.
        ' For example, idloja appears twice in superQuery, first as inteiro4 and then as Indice,
        ' so renaming a column means editing both calls.
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "excluido", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_produto_happy", "titulo", TipoCampoTabela.Indice, 0, "", False)

        ' The whole accumulated string, a key, 37 columns and 3 Indice entries, is sent in this
        ' one call. If the call raises, On Error Resume Next still lets the next line run.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        ' Clearing superQuery here is what stops the next method's &= appends from sending this
        ' table's fragments a second time.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Follows the same build-execute-reset sequence as gw_produto_happy, with the Chave entry,
    ''' fourteen columns and six Indice entries in one batch.
    ''' </summary>
    Public Sub gw_financeiro_dre_config()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwFinanceiroDreConfig..."

        ' The first eight entries, from the key through nome_operador, repeat those that open
        ' gw_produto_happy with the same types and numeric arguments.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "fantasia", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "razao", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "excluido", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "datahora", TipoCampoTabela.dataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "codigo_operador", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "nome_operador", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "categoria", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "operador", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "ordem", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "titulo", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "setor", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "sub_categoria", TipoCampoTabela.cotacao, 0, "", False)
        ' valor_previsto is the only moeda column in this table, the same type gw_produto_happy
        ' uses for desconto.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "valor_previsto", TipoCampoTabela.moeda, 0, "", False)

        ' Six of the fourteen columns get an Indice entry, and each one comes after the full
        ' column list, as in the other methods.
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "excluido", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "categoria", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "titulo", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "setor", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_financeiro_dre_config", "sub_categoria", TipoCampoTabela.Indice, 0, "", False)

        ' The batch is sent and then cleared, exactly as in the other methods, so this method
        ' leaves superQuery empty whether or not the call failed.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    Public Sub gw_config_balanca()
        ' The error handling is the same as above: a failure anywhere is skipped, and execution
        ' continues to the reset.
        On Error Resume Next
        _statusTexto = "Tabela Gw GwConfigBalanca..."

        ' This table has the Chave entry and four columns, and every one of those four columns
        ' also receives an Indice entry starting at the first idloja Indice call.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "excluido", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "descricao", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "numero_caixa", TipoCampoTabela.inteiro4, 0, "", False)
        ' There is no blank line before the Indice entries here, but they still follow all column
        ' entries, which is the order every method keeps.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "excluido", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "descricao", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_balanca", "numero_caixa", TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Builds the batch for gw_market_place_token with the same key, columns, Indice, execute and
    ''' reset order.
    ''' </summary>
    Public Sub gw_market_place_token()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwMarketPlaceToken..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "empresa", TipoCampoTabela.cotacao, 0, "", False)
        ' token is the only textoLongo column in this file; data uses dataHora like the datahora
        ' columns elsewhere.
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "token", TipoCampoTabela.textoLongo, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "user_name", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "data", TipoCampoTabela.dataHora, 0, "", False)
        ' Only idloja, empresa and user_name get Indice entries; token and data do not.
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "empresa", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_market_place_token", "user_name", TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' The batch holds the Chave entry, nine columns and five Indice entries, all built and sent
    ''' the same way as the tables above.
    ''' </summary>
    Public Sub gw_plano_conta_chave()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwPlanoContaChave..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "excluido", TipoCampoTabela.inteiro1, 1, "", False)
        ' Apart from idloja and excluido, all seven columns, from setor_financeiro to plano_chave,
        ' are cotacao with 0 as the fourth argument.
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "setor_financeiro", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "codigo", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "plano", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "plano_concatenado", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "grupo", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "plano_filho", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "plano_chave", TipoCampoTabela.cotacao, 0, "", False)
        ' Five Indice entries cover idloja, excluido, setor_financeiro, codigo and plano_chave;
        ' plano, plano_concatenado, grupo and plano_filho are not indexed.
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "excluido", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "setor_financeiro", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "codigo", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_plano_conta_chave", "plano_chave", TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Builds the gw_mesa_restricao batch with the Chave entry, seven columns and four Indice
    ''' entries, then executes and resets superQuery.
    ''' </summary>
    Public Sub gw_mesa_restricao()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwMesaRestricao..."

        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        ' inicio and final are both inteiro4 with 0 as the fourth argument, and both are indexed
        ' below.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "inicio", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "final", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "excluido", TipoCampoTabela.inteiro1, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "codigo_operador", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "nome_operador", TipoCampoTabela.cotacao, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "datahora", TipoCampoTabela.dataHora, 0, "", False)
        ' The Indice entries list idloja, inicio, final and excluido; the operator and datahora
        ' columns are not indexed.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "inicio", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "final", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mesa_restricao", "excluido", TipoCampoTabela.Indice, 0, "", False)

        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' controla as msgs do android dos movimentos sem conexão de internet
    ''' </summary>
    Public Sub gw_android_msg()
        ' Under the same error handling, this builds the smallest batch in the file.
        On Error Resume Next
        _statusTexto = "Tabela Gw GwAndroidMsg..."

        ' It holds only the Chave entry, idloja and lote, with both named columns indexed
        ' afterwards.
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_msg", "", TipoCampoTabela.Chave, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_msg", "idloja", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_msg", "lote", TipoCampoTabela.inteiro4, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_msg", "idloja", TipoCampoTabela.Indice, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_android_msg", "lote", TipoCampoTabela.Indice, 0, "", False)

        ' The five fragments go out in one call on the local connection with the same last two
        ' arguments as every other method, and superQuery is then emptied for whichever method
        ' runs next.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
        superQuery = ""

    End Sub

    ' End Types here

End Class
