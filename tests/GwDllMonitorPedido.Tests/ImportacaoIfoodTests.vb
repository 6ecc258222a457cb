Imports GwDllMonitorPedido
Imports Newtonsoft.Json
Imports Xunit

''' <summary>
''' The record of an imported order (040 FuncoesPedidosIFOOD.GravaPolling with IMPORTADO), which every iFood import
''' (Reference, after reading the order) and every Anota AI import go through: the order as read from the marketplace fills its
''' gw_vendas_ifood row. The importer is the one the monitor holds after its licence check (GravacaoPedidoAppTests), store 9522.
''' </summary>
Public Class ImportacaoIfoodTests

    Private Const Loja As Integer = 9522

    <Fact>
    Public Sub PedidoImportado_GravaSuaLinhaComTrocoEPagamento()
        Using ambiente As New AmbienteMarketplace()
            ambiente.LimpaLoja(Loja, "gw_vendas_ifood")
            Try
                Dim importador = CType(GravacaoPedidoAppTests.AposLicenca(GetType(FuncoesPedidosIFOOD)), FuncoesPedidosIFOOD)
                GravacaoPedidoAppTests.PreencheLicencas(importador, New HashSet(Of Object))
                Dim json = "{""id"":""ped-43"",""shortReference"":""4343"",""subTotal"":35.0,""deliveryFee"":5.0,""totalPrice"":40.0," &
                           """deliveryDateTime"":""2026-12-14 12:40:00"",""customer"":{""id"":1,""name"":""CLIENTE TESTE"",""phone"":""21999990000""}," &
                           """deliveryAddress"":{""formattedAddress"":""RUA DA ASSEMBLEIA, 10"",""streetNumber"":""10"",""city"":""RIO DE JANEIRO""," &
                           """neighborhood"":""CENTRO"",""postalCode"":""20040002"",""complement"":"""",""reference"":""""},""deliveryMethod"":{""mode"":""DEFAULT""}," &
                           """payments"":[{""name"":""DINHEIRO"",""value"":40.0,""prepaid"":""false"",""changeFor"":50.0}]}"
                importador.listaPedidos = JsonConvert.DeserializeObject(Of cls_produto_ifood)(json)

                Assert.True(importador.GravaPolling(StatusPollingEnum.IMPORTADO, "corr-43", Nothing, json))

                Dim linhas = ambiente.Consulta("SELECT * FROM gw_vendas_ifood WHERE correlationId='corr-43'")
                Assert.Equal(1, linhas.Rows.Count)
                Dim pedido = linhas.Rows(0)
                Assert.Equal(Loja, CInt(pedido("idloja")))
                Assert.Equal("4343", pedido("numero_pedido_ifood"))
                Assert.Equal("CLIENTE TESTE", pedido("nome_cliente"))
                Assert.Equal(40D, CDec(pedido("total")))
                Assert.Equal(50D, CDec(pedido("troco_para")))
                Assert.Equal(0, CInt(pedido("pagamento_online")))
                Assert.Equal("PAGAMENTO PENDENTE", pedido("pagamento_online_texto"))
            Finally
                ambiente.LimpaLoja(Loja, "gw_vendas_ifood")
            End Try
        End Using
    End Sub

End Class
