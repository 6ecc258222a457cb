Namespace FuncoesApp

    Partial Public Class Funcoes

        ''' <summary>
        ''' The older system's sale: each product of the order, then each of its add-ons, is written as a delivery line by
        ''' TorvaBex's DeliveryGravaProdutoVersaoAntiga from the sale's LancamentoDados (identification first, as InsereProdutoPadrao does).
        ''' </summary>
        Private Sub InsereProdutosVersaoAntiga(pedido As cls_pedido_geral)
            If pedido.Produtos.Count <= 0 Then
                Throw New Exception("Nenhum produto encontrado no pedido!")
            End If
            For Each produto As cls_produtos In pedido.Produtos
                TrataIndentificacao(pedido, vendas.LancamentoDados)
                TrataProdutoPrincipal(produto, vendas.LancamentoDados)
                vendas.DeliveryGravaProdutoVersaoAntiga(0, 0, 0, False, 0, 0, 0, 0, 0)
                If Not IsNothing(produto.Adicionais) Then
                    For Each adicional As cls_produtos_adicionais In produto.Adicionais
                        vendas.LancamentoDados.CodigoProduto = adicional.codigo_produto
                        vendas.LancamentoDados.PrecoVenda = adicional.valor_unitario
                        vendas.LancamentoDados.Quantidade = adicional.quantidade
                        vendas.LancamentoDados.ObservacaoPedido = ""
                        vendas.LancamentoDados.TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO
                        vendas.DeliveryGravaProdutoVersaoAntiga(0, 0, 0, False, 0, 0, 0, 0, 0)
                    Next
                End If
            Next
        End Sub

    End Class

End Namespace
