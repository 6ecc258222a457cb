' Posts one delivery-app item for a customer whose surname and address contain apostrophes,
' through DeliveryGravaProdutoVersaoAntiga, and then reads back the store's single row in
' gw_pedidodelivery_local. The constructor and Dispose both clear store 9407's tables, so every
' test starts with no customers and no delivery rows. The test inserts the customer directly and
' fills LancamentoDados before the post. It then checks that the name, address, description, total
' and app order number arrive intact.
Imports TorvaBex
Imports Xunit

''' <summary>
''' An app order's item in the older system's tables (Vendas.DeliveryGravaProdutoVersaoAntiga, which 040's monitor calls for
''' each item): its row of gw_pedidodelivery_local with the product and the customer's name and address. Store 9407, till 2.
''' </summary>
Public Class DeliveryVersaoAntigaTests
    Implements IDisposable

    Private Const Loja As Integer = 9407
    Private Const NumeroCaixa As Integer = 2
    Private Const Produto As Integer = 507
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ' The customer and delivery tables are cleared as well. A row left behind by an earlier
        ' failed run would make the Single query below throw.
        ambiente.LimpaLoja(Loja, "gw_clientes", "gw_pedidodelivery_local")
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereProduto(Loja, Produto, "PAO DE QUEIJO", 6D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_clientes", "gw_pedidodelivery_local")
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub ItemDeClienteComApostrofo_GravaNomeEEndereco()
        ' The customer is inserted with parameters @p0 to @p4, so the apostrophes reach the table
        ' unchanged. LAST_INSERT_ID returns the new key, which becomes CodigoCliente.
        Dim cliente = CInt(ambiente.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,dddfixo,telefone,valortaxa,tipo_cliente," &
                                             "excluido,desativado,endereco,numero,bairro,cidade,uf) VALUES('MARIA',@p0,@p1,@p2,@p3,NOW(),NOW(),'21','988887777',0,'FISICA',0,0," &
                                             "@p4,'10','CENTRO','NITEROI','RJ'); SELECT LAST_INSERT_ID()", "D'ÁVILA", "MARIA D'ÁVILA", NumeroCaixa, Loja, "RUA SANT'ANA").Rows(0)(0))
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        With vendas.LancamentoDados
            .CodigoCliente = cliente
            .CodigoProduto = Produto
            .NumeroPedido = 4410
            .NumeroControleDelivery = 12
            .IdPedidoIdentificacao = "7731"
            .IntegracaoGuid = "b1f0c2d4"
            .SetorLancamentoPedido = SetorLancamento.GW_MOBILE
            .CodigoAtendente = 9999
            .NomeAtendente = "GERENCIADOR WEB"
            .Quantidade = 2
            .PrecoVenda = 6D
            .ObservacaoPedido = ""
            .TipoProduto = TipoProdutoVenda.INTEIRO
        End With
        Assert.True(vendas.DeliveryGravaProdutoVersaoAntiga(0, 0, 0, False, 0, 0, 0, 0, 0))
        ' Single throws if the post wrote no row for the store or more than one.
        Dim linha = ambiente.Consulta("SELECT * FROM gw_pedidodelivery_local WHERE idloja=@p0", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal("MARIA D'ÁVILA", CStr(linha("nome_cliente")))
        Assert.Equal("RUA SANT'ANA", CStr(linha("endereco")))
        Assert.Equal("PAO DE QUEIJO", CStr(linha("descricao")))
        ' The expected total is quantity times price: 2 × 6.00 = 12.00, compared to two decimal
        ' places.
        Assert.Equal(12.0, CDbl(linha("total_produto")), 2)
        Assert.Equal("7731", CStr(linha("numero_pedido_app")))
    End Sub

End Class
