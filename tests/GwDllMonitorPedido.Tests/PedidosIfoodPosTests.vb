Imports GwDllMonitorPedido
Imports Xunit

''' <summary>
''' A store whose app row is IFOOD (the older POS API, [URLS] IFOOD_POS): 040's FuncoesPedidosIFOOD as the monitor holds it after
''' the licence check polls the orders placed on the stand-in and reads the first until its import reads the licence file;
''' behind that read, the orders are acknowledged and the monitor's confirmation, dispatch and cancellation change their
''' status there and in gw_vendas_ifood.
''' </summary>
Public Class PedidosIfoodPosTests

    Private Const Loja As Integer = 943
    Private Const Usuario As String = "loja.pos"
    Private Const Senha As String = "senha-pos"

    Private Shared Function PedidoPos(id As String, referencia As String) As String
        Return "{""id"":""" & id & """,""reference"":""" & id & """,""shortReference"":""" & referencia & """,""createdAt"":""2026-12-14T12:00:00""," &
               """merchant"":{""id"":""pos-loja"",""name"":""Loja POS""},""customer"":{""id"":9,""name"":""CLIENTE POS"",""phone"":""21999990000""}," &
               """items"":[{""name"":""X-Burger"",""quantity"":2,""price"":15.0,""totalPrice"":30.0,""externalCode"":""101""}]," &
               """subTotal"":30.0,""deliveryFee"":5.0,""totalPrice"":35.0,""deliveryDateTime"":""2026-12-14T12:40:00""," &
               """deliveryAddress"":{""formattedAddress"":""RUA DA ASSEMBLEIA, 10"",""streetNumber"":""10"",""city"":""RIO DE JANEIRO""," &
               """neighborhood"":""CENTRO"",""postalCode"":""20040002"",""complement"":"""",""reference"":""""},""deliveryMethod"":{""mode"":""DELIVERY""}," &
               """payments"":[{""name"":""CREDITO"",""value"":35.0,""prepaid"":true}]}"
    End Function

    <Fact>
    Public Sub PedidoIfoodPosEhLidoConfirmadoDespachadoECancelado()
        Using ambiente As New AmbienteVendas(), marketplace = AmbienteMarketplace.NovoMarketplace()
            ambiente.LimpaLoja(Loja)
            ambiente.LimpaLoja(Loja, "mirevel_app", "gw_vendas_ifood", "gw_market_place_token")
            ambiente.CadastraConfiguracao(Loja, 1)
            ambiente.Consulta("INSERT INTO mirevel_app(idloja,empresa,user_name,password,merchant_id,ifood_token,ifood_data_expiracao_token,excluido," &
                              "app_importacao_automatica,app_imprimir_pedido,app_imprimir_expedicao,app_imprimir_cartao,app_baixa_automatica,app_imprimir_danfe," &
                              "app_enviar_email,nao_controlar_entrega) VALUES(@p0,'IFOOD',@p1,@p2,'pos-loja','',NOW(),0,0,0,0,0,0,0,0,0)", Loja, Usuario, Senha)
            marketplace.CadastrarUsuarioPos(Usuario, Senha)
            marketplace.ColocarPedidoApp("ifood", PedidoPos("pos-1", "5101"))
            marketplace.ColocarPedidoApp("ifood", PedidoPos("pos-2", "5102"))
            Dim ifood = CType(AmbienteMarketplace.AposLicenca(GetType(FuncoesPedidosIFOOD), Loja), FuncoesPedidosIFOOD)

            ' The poll lists both orders and reads the first; its import then reads the licence file, which refuses.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() ifood.ObterPedidos())
            Assert.Contains("licença", ex.Message)
            Assert.Equal({"pos-1", "pos-2"}, ifood.eventoPolling.Select(Function(e) e.CorrelationId).ToArray())
            Assert.Contains(marketplace.Chamadas, Function(c) c.Metodo = "GET" AndAlso c.Caminho = "/v3.0/orders/pos-1")
            Assert.True(ifood.Acknowledgment("pos-1"))
            Assert.True(ifood.Acknowledgment("pos-2"))
            Assert.Equal(0, marketplace.EventosPendentes)

            ' The monitor's accept (Integration, then Confirmation), dispatch and cancel (Rejection).
            Assert.True(ifood.Integration("pos-1"))
            Assert.Equal("CONFIRMED", marketplace.StatusPedido("pos-1"))
            Assert.True(ifood.Dispatch("pos-1"))
            Assert.Equal("DISPATCHED", marketplace.StatusPedido("pos-1"))
            Assert.True(ifood.Rejection("pos-2", "PRODUTO EM FALTA"))
            Assert.Equal("CANCELLED", marketplace.StatusPedido("pos-2"))
            Assert.False(ifood.Dispatch("pos-2"))
            Dim codigos = ambiente.Consulta("SELECT correlationId, code FROM gw_vendas_ifood WHERE correlationId IN ('pos-1','pos-2') ORDER BY correlationId")
            Assert.Equal({"DISPATCHED", "CANCELLED"}, codigos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("code"))).ToArray())
        End Using
    End Sub

End Class
