' Builds and runs a setup script for six tables (plan of revenue, operation nature, local delivery
' orders, mobile QR codes, discounts, order sequence and mobile clients) in the cloud database.
' Each public method follows the same pattern: it sets _statusTexto, appends fragments from
' utilitarios.CriaQueryProcedure to the shared superQuery string, sends the whole string in one
' call to RealizaConecaoMysqlDataTable and then empties superQuery. The fragments go in a fixed
' order within a method: one TableCreate entry, then column entries, then UniquE entries for
' columns added earlier in the same batch. Because superQuery is shared and only cleared at the
' end of each method, the methods are meant to run one after another, not interleaved.
Imports GwEnum.Enuns

Partial Public Class cls_database

    ''' <summary>
    ''' Table gw_planoreceita gets eleven columns: text columns sized 100 or 500, and two
    ''' inteiroLong columns sized 20.
    ''' </summary>
    Public Sub gw_planoreceita()

        ' Any error is skipped and execution goes on with the next statement, so a failing
        ' fragment or a failed batch is not reported to the caller.
        On Error Resume Next
        ' The status text is set before any query is built, so it names the table whose batch is
        ' about to run.
        _statusTexto = "Tabela Gw GwPlanoReceita..."
        ' The TableCreate entry has an empty column name and size 0, and it comes first in the
        ' string sent to the database.
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "setor_financeiro", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "codigo", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "plano", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "plano_concatenado", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "grupo", TipoCampoTabela.TextoSMALL, 100, "", False)
        ' Columns whose names hold numeric codes or links use inteiroLong with size 20, while the
        ' names and codes above use TextoSMALL with size 100.
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "codigo_valor", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "id_link", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "pid_filho", TipoCampoTabela.TextoSMALL, 100, "", False)
        ' plano_chave and categoria_dre are the only columns here with size 500 instead of 100.
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "plano_chave", TipoCampoTabela.TextoSMALL, 500, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "categoria_dre", TipoCampoTabela.TextoSMALL, 500, "", False)


        ' UniquE entries pass size 0 and come after every column entry, so each one names a column
        ' already added earlier in the same batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "setor_financeiro", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "codigo", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "plano", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "grupo", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_planoreceita", "plano_chave", TipoCampoTabela.UniquE, 0, "", False)

        ' The whole accumulated string goes out in a single call on the bdNuvem connection with
        ' the "evrafen" argument. Whatever superQuery held before this method was called is sent
        ' too, because the method only appends to it.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        ' Clearing here keeps the next method from resending this batch. Because errors resume at
        ' the next line, the clear also happens when the call above fails, so a failed batch is
        ' dropped.
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Table gw_natureza_operacao gets one column, idloja, and a UniquE entry on it, all in one
    ''' batch.
    ''' </summary>
    Public Sub GwNaturezaOperacao()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwNaturezaOperacao..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_natureza_operacao", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_natureza_operacao", "idloja", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_natureza_operacao", "idloja", TipoCampoTabela.UniquE, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Table gw_pedidodelivery_local gets order-location, integration and panel columns, plus
    ''' UniquE entries on five of them.
    ''' </summary>
    Public Sub gw_pedidodelivery_local()
        On Error Resume Next
        _statusTexto = "Tabela Gw GwPedidoDeliveryLocal..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "entregar_mesa", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "local_pedido", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "sequencia_app", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "integracao_id", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "integracao_guid", TipoCampoTabela.TextoSMALL, 100, "", False)
        ' consistencia columns use size 1 here; the same painel_pronto entry is appended on the
        ' next line as well.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_pronto", TipoCampoTabela.consistencia, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_pronto", TipoCampoTabela.consistencia, 1, "", False)
        ' DataHora columns pass size 0, like the DataSimples and TextoLONG columns elsewhere in
        ' this class.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_datahora", TipoCampoTabela.DataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_codigo_operador", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_nome_operador", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_novo", TipoCampoTabela.consistencia, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "agendado", TipoCampoTabela.consistencia, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "datahora_preparo", TipoCampoTabela.DataHora, 0, "", False)

        ' Five UniquE entries follow, covering sequencia_app, integracao_guid, painel_pronto,
        ' agendado and datahora_preparo.
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "sequencia_app", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "integracao_guid", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "painel_pronto", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "agendado", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_pedidodelivery_local", "datahora_preparo", TipoCampoTabela.UniquE, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Table gw_mobile_qrcode gets store, operator, table and QR code columns, plus UniquE entries
    ''' on five of them.
    ''' </summary>
    Public Sub gw_mobile_qrcode()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwMobileQrCode..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "idloja", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "fantasia", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "razao", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "codigo_operador", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "nome_operador", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "excluido", TipoCampoTabela.consistencia, 1, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "datahora", TipoCampoTabela.DataHora, 0, "", False)

        ' The fields after the blank line use the same types as gw_pedidodelivery_local for
        ' local_pedido (TextoSMALL 100) and entregar_mesa (inteiroLong 20).
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "local_pedido", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "mesa", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "entregar_mesa", TipoCampoTabela.inteiroLong, 20, "", False)
        ' qrcode is the only TextoLONG column in this file, with size 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "qrcode", TipoCampoTabela.TextoLONG, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "cardapio", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "aplicativo", TipoCampoTabela.TextoSMALL, 100, "", False)

        ' idloja, local_pedido, mesa, cardapio and aplicativo each get a UniquE entry, and all
        ' five are declared above in this batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "idloja", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "local_pedido", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "mesa", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "cardapio", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_qrcode", "aplicativo", TipoCampoTabela.UniquE, 0, "", False)
        ' The batch runs before the clear, as in the other methods; the blank line between them
        ' does not change the order.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")

        superQuery = ""

    End Sub

    ''' <summary>
    ''' Table gw_sistema_desconto gets price, percentage, validity, store, operator and exclusion
    ''' columns in one batch.
    ''' </summary>
    Public Sub GwSistemaDesconto()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwSistemaDesconto..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "codigo", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "fantasia", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "razao", TipoCampoTabela.TextoSMALL, 100, "", False)
        ' All four money columns use Monetario with size 0, so any size for them comes from
        ' CriaQueryProcedure rather than from this call.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "valor_atual", TipoCampoTabela.Monetario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "porcentagem", TipoCampoTabela.Monetario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "valor_desconto", TipoCampoTabela.Monetario, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "valor_final", TipoCampoTabela.Monetario, 0, "", False)
        ' meses is a consistencia column with size 2, while the other consistencia columns in this
        ' file use 1.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "meses", TipoCampoTabela.consistencia, 2, "", False)
        ' vencimento and data_base are DataSimples, while datahora is DataHora.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "vencimento", TipoCampoTabela.DataSimples, 0, "", False)

        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "idloja", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "codigo_operador", TipoCampoTabela.inteiroLong, 20, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "nome_operador", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "datahora", TipoCampoTabela.DataHora, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "data_base", TipoCampoTabela.DataSimples, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "excluido", TipoCampoTabela.consistencia, 1, "", False)

        ' motivo uses size 500, like the longer text columns in gw_planoreceita.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "motivo", TipoCampoTabela.TextoSMALL, 500, "", False)

        ' UniquE entries name codigo, idloja, excluido and data_base, all added earlier in this
        ' batch.
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "codigo", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "idloja", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "excluido", TipoCampoTabela.UniquE, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sistema_desconto", "data_base", TipoCampoTabela.UniquE, 0, "", False)
        ' The batch is sent and cleared in the same way as in the other methods.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Table gw_sequencia_pedido gets a single text column guid of size 100 and a UniquE entry on
    ''' it.
    ''' </summary>
    Public Sub GwSequenciaPedido()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwSequenciaPedido..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "guid", TipoCampoTabela.TextoSMALL, 100, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_sequencia_pedido", "guid", TipoCampoTabela.UniquE, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        superQuery = ""

    End Sub

    ''' <summary>
    ''' Table gw_mobile_clientes gets cep, excluido and data_hora_exclusao columns plus a UniquE
    ''' entry on excluido.
    ''' </summary>
    Public Sub gw_mobile_clientes()

        On Error Resume Next
        _statusTexto = "Tabela Gw GwMobileClientes..."
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_clientes", "", TipoCampoTabela.TableCreate, 0, "", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_clientes", "cep", TipoCampoTabela.TextoSMALL, 100, "", False)
        ' This is the only call in this file whose fifth argument is not empty; it passes "0" for
        ' excluido.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_clientes", "excluido", TipoCampoTabela.consistencia, 1, "0", False)
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_clientes", "data_hora_exclusao", TipoCampoTabela.DataHora, 0, "", False)
        ' The UniquE entry follows the excluido column entry, keeping the same order as the other
        ' tables.
        superQuery &= utilitarios.CriaQueryProcedure("gw_mobile_clientes", "excluido", TipoCampoTabela.UniquE, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, CytaRio.TipoConexaoBancoDados.bdNuvem, "", "evrafen")
        ' superQuery is emptied here as the last step, so the shared string is empty again once
        ' this method returns.
        superQuery = ""

    End Sub

End Class
