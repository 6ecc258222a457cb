' Writes and updates kitchen display rows with parameterised MySQL batches, all run through the
' single Consulta helper. GravarPedido takes the store from the order's gw_vendas rows. It reuses
' the newest non-deleted gw_kds_pedido row for the order number or inserts a new one, then matches
' each line by id_lancamento to either refresh its flags or insert it. ExcluirItemPedido and
' AlterarStatus only update rows, so they return False until GravarPedido has written the order.
' Both read ROW_COUNT in the same batch to report whether anything changed.
Imports MySql.Data.MySqlClient

''' <summary>
''' Writes orders to the kitchen display tables (gw_kds_pedido, gw_kds_produto). The store of an
''' order is the idloja of its gw_vendas rows.
''' </summary>
Public Class cls_venda

    ''' <summary>
    ''' Every query of this class goes through this one instance.
    ''' </summary>
    Private ReadOnly utilitarios As New CytaRio.Funcoes

    ''' <summary>
    ''' Returns a DataTable even for UPDATE or INSERT batches, so the value of a trailing SELECT can
    ''' be read.
    ''' </summary>
    Private Function Consulta(sql As String, ParamArray parametros() As MySqlParameter) As DataTable
        Return utilitarios.ExecutaConsulta(sql, parametros)
    End Function

    Private Function IdLojaPedido(numeroPedido As Long) As Long
        ' LIMIT 1 takes the store of whichever sale row comes back first.
        Dim dt = Consulta("SELECT idloja FROM gw_vendas WHERE numero_pedido=@pedido LIMIT 1", New MySqlParameter("@pedido", numeroPedido))
        ' With no sale row or a null idloja this gives 0, and GravarPedido then writes idloja 0
        ' instead of failing.
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CLng(dt.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Records the order and its lines and returns the id of its gw_kds_pedido row. An order that is
    ''' already on the display keeps its row: only lines not sent before are added, and the lines
    ''' already there take the deleted/transferred flags they now have.
    ''' </summary>
    Public Function GravarPedido(pedido As cls_pedido) As Long
        If pedido Is Nothing Then Throw New ArgumentNullException(NameOf(pedido))
        ' Rejects 0 and below, which is what Numero yields for a null or non-numeric order number.
        If pedido.Numeropedido <= 0 Then Throw New Exception("Número do pedido não informado para o KDS!")

        Dim idLoja As Long = IdLojaPedido(pedido.Numeropedido)
        Dim idPedidoKds As Long = 0

        ' Only non-deleted rows are reused, newest id first; if every earlier row is deleted, a
        ' new row is inserted.
        Dim dt = Consulta("SELECT id FROM gw_kds_pedido WHERE numero_pedido=@pedido AND excluido=0 ORDER BY id DESC LIMIT 1",
                          New MySqlParameter("@pedido", pedido.Numeropedido))
        If dt.Rows.Count > 0 Then
            idPedidoKds = CLng(dt.Rows(0)("id"))
            ' On a repeat send, only control number, module and pickup change; status, customer,
            ' date and sector keep their first values.
            Consulta("UPDATE gw_kds_pedido SET numero_controle=@controle, modulo=@modulo, retirada=@retirada WHERE id=@id",
                     New MySqlParameter("@controle", pedido.NumeroControle), New MySqlParameter("@modulo", pedido.Modulo),
                     New MySqlParameter("@retirada", If(pedido.Retirada, 1, 0)), New MySqlParameter("@id", idPedidoKds))
        Else
            ' The INSERT and SELECT LAST_INSERT_ID run in one batch on one connection, so the
            ' single result cell is the new id. The status is stored by enum name, and each new
            ' row gets a fresh GUID.
            dt = Consulta("INSERT INTO gw_kds_pedido (idloja, nome_completo_cliente, modulo, status_pedido, numero_controle, numero_pedido, datahora_pedido, excluido, retirada, guid_kds, setor) " &
                          "VALUES (@idloja, @cliente, @modulo, @status, @controle, @pedido, @datahora, 0, @retirada, @guid, @setor); SELECT LAST_INSERT_ID();",
                          New MySqlParameter("@idloja", idLoja), New MySqlParameter("@cliente", If(pedido.NomeCliente, "")),
                          New MySqlParameter("@modulo", If(pedido.Modulo, "")), New MySqlParameter("@status", pedido.Status.ToString()),
                          New MySqlParameter("@controle", pedido.NumeroControle), New MySqlParameter("@pedido", pedido.Numeropedido),
                          New MySqlParameter("@datahora", pedido.DataHoraPedido), New MySqlParameter("@retirada", If(pedido.Retirada, 1, 0)),
                          New MySqlParameter("@guid", Guid.NewGuid().ToString()), New MySqlParameter("@setor", If(pedido.Setor, "")))
            idPedidoKds = CLng(dt.Rows(0)(0))
        End If

        ' The cls_pedido constructor turns a Nothing list into an empty one, so an order with no
        ' lines still gets its header row.
        For Each produto In pedido.Produtos
            ' Lines with the same IdLancamento, including 0 from a null value, share one row: the
            ' first is inserted and later ones only update its flags.
            Dim existente = Consulta("SELECT id FROM gw_kds_produto WHERE numero_pedido_kds=@kds AND id_lancamento=@lancamento LIMIT 1",
                                     New MySqlParameter("@kds", idPedidoKds), New MySqlParameter("@lancamento", produto.IdLancamento))
            If existente.Rows.Count > 0 Then
                ' Only the two flags are refreshed; description, quantity and the other columns
                ' stay as first inserted.
                Consulta("UPDATE gw_kds_produto SET excluido=@excluido, transferido=@transferido WHERE id=@id",
                         New MySqlParameter("@excluido", If(produto.Excluido, 1, 0)), New MySqlParameter("@transferido", If(produto.Transferido, 1, 0)),
                         New MySqlParameter("@id", existente.Rows(0)("id")))
            Else
                Consulta("INSERT INTO gw_kds_produto (idloja, codigo_produto, descricao_produto, quantidade_texto_produto, observacao_produto, numero_pedido_kds, excluido, " &
                         "principal_id, montagem_id, tempo_preparo, quantidade, id_lancamento, setor, transferido) VALUES (@idloja, @codigo, @descricao, @qtdTexto, @obs, @kds, @excluido, " &
                         "@principal, @montagem, @tempo, @quantidade, @lancamento, @setor, @transferido)",
                         New MySqlParameter("@idloja", idLoja), New MySqlParameter("@codigo", produto.CodigoProduto),
                         New MySqlParameter("@descricao", If(produto.DescricaoProduto, "")), New MySqlParameter("@qtdTexto", If(produto.QuantidadeTexto, "")),
                         New MySqlParameter("@obs", If(produto.Observacao, "")), New MySqlParameter("@kds", idPedidoKds),
                         New MySqlParameter("@excluido", If(produto.Excluido, 1, 0)), New MySqlParameter("@principal", produto.PrincipalId),
                         New MySqlParameter("@montagem", produto.MontagemId), New MySqlParameter("@tempo", produto.TempoPreparo),
                         New MySqlParameter("@quantidade", produto.Quantidade), New MySqlParameter("@lancamento", produto.IdLancamento),
                         New MySqlParameter("@setor", If(produto.Setor, "")), New MySqlParameter("@transferido", If(produto.Transferido, 1, 0)))
            End If
        Next

        ' The same id comes back whether the row was reused or newly inserted.
        Return idPedidoKds
    End Function

    ''' <summary>
    ''' Marks the display line of a sale line (its gw_vendas id) as deleted by the given operator.
    ''' </summary>
    Public Function ExcluirItemPedido(idLancamento As Object, codigoOperador As Object, nomeOperador As Object) As Boolean
        ' The excluido=0 filter means a second call for the same line changes nothing and returns
        ' False. Every non-deleted row with this id_lancamento is marked, whatever its order.
        Dim dt = Consulta("UPDATE gw_kds_produto SET excluido=1, datahora_excluido=NOW(), codigo_operador_exclusao=@codigo, nome_operador_exclusao=@nome " &
                          "WHERE id_lancamento=@lancamento AND excluido=0; SELECT ROW_COUNT();",
                          New MySqlParameter("@codigo", cls_produto_kds.Numero(codigoOperador)),
                          New MySqlParameter("@nome", cls_produto_kds.Texto(nomeOperador)),
                          New MySqlParameter("@lancamento", cls_produto_kds.Numero(idLancamento)))
        ' True only when at least one row was changed.
        Return dt.Rows.Count > 0 AndAlso CLng(dt.Rows(0)(0)) > 0
    End Function

    ''' <summary>
    ''' Sets the display state of an order. Ready and finished orders get the time they became so.
    ''' </summary>
    Public Function AlterarStatus(numeroPedido As Object, status As StatusKdsEnum) As Boolean
        ' The enum values 2 to 4 (pronto, entregue, finalizado) add the timestamp. IFNULL keeps
        ' the first one, so moving from pronto to entregue does not overwrite it.
        Dim sql As String = "UPDATE gw_kds_pedido SET status_pedido=@status" &
                            If(status >= StatusKdsEnum.pronto, ", datahora_pronto=IFNULL(datahora_pronto, NOW())", "") &
                            " WHERE numero_pedido=@pedido AND excluido=0; SELECT ROW_COUNT();"
        ' The status is stored by name, for example "preparando". A non-numeric order number
        ' becomes 0 and only matches a row whose number is 0.
        Dim dt = Consulta(sql, New MySqlParameter("@status", status.ToString()), New MySqlParameter("@pedido", cls_produto_kds.Numero(numeroPedido)))
        Return dt.Rows.Count > 0 AndAlso CLng(dt.Rows(0)(0)) > 0
    End Function

End Class
