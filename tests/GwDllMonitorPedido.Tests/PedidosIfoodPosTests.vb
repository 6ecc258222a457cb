Imports GwDllMonitorPedido
Imports Xunit

''' <summary>
''' A store whose app row is IFOOD (the older POS API, [URLS] IFOOD_POS): 040's FuncoesPedidosIFOOD as the monitor holds it after
''' the licence check polls the orders placed on the stand-in and reads the first until its import reads the licence file;
''' behind that read, the orders are acknowledged and the monitor's confirmation, dispatch and cancellation change their
''' status there and in gw_vendas_ifood. A second store's login (refused until the service knows it) polls, reads and changes
''' only its own store's order, and neither store's sees the other's or a third store's merchant API (IFOOD_2) order. The stores'
''' rows are saved as 047's integration screen saves them (no token dates).
''' </summary>
Public Class PedidosIfoodPosTests

    Private Const Loja As Integer = 943
    Private Const Usuario As String = "loja.pos"
    Private Const Senha As String = "senha-pos"
    Private Const LojaB As Integer = 945
    Private Const UsuarioB As String = "loja.pos.b"

    Private Shared Function PedidoPos(id As String, referencia As String, Optional merchant As String = "pos-loja") As String
        Return "{""id"":""" & id & """,""reference"":""" & id & """,""shortReference"":""" & referencia & """,""createdAt"":""2026-12-14T12:00:00""," &
               """merchant"":{""id"":""" & merchant & """,""name"":""Loja POS""},""customer"":{""id"":9,""name"":""CLIENTE POS"",""phone"":""21999990000""}," &
               """items"":[{""name"":""X-Burger"",""quantity"":2,""price"":15.0,""totalPrice"":30.0,""externalCode"":""101""}]," &
               """subTotal"":30.0,""deliveryFee"":5.0,""totalPrice"":35.0,""deliveryDateTime"":""2026-12-14T12:40:00""," &
               """deliveryAddress"":{""formattedAddress"":""RUA DA ASSEMBLEIA, 10"",""streetNumber"":""10"",""city"":""RIO DE JANEIRO""," &
               """neighborhood"":""CENTRO"",""postalCode"":""20040002"",""complement"":"""",""reference"":""""},""deliveryMethod"":{""mode"":""DELIVERY""}," &
               """payments"":[{""name"":""CREDITO"",""value"":35.0,""prepaid"":true}]}"
    End Function

    <Fact>
    Public Sub PedidoIfoodPosEhLidoConfirmadoDespachadoECancelado()
        Using ambiente As New AmbienteVendas(), marketplace = AmbienteMarketplace.NovoMarketplace()
            For Each idLoja In {Loja, LojaB}
                ambiente.LimpaLoja(idLoja)
                ambiente.LimpaLoja(idLoja, "mirevel_app", "gw_vendas_ifood", "gw_market_place_token")
                ambiente.CadastraConfiguracao(idLoja, 1)
                ' cls_integracao.GravaConfigApp's INSERT of a POS login that imports automatically (no token, no token dates).
                ambiente.Consulta("INSERT INTO mirevel_app(idloja,empresa,codigo_operador,nome_operador,datahora,user_name,password,merchant_id,app_imprimir_pedido," &
                                  "app_importacao_automatica,app_imprimir_expedicao,app_imprimir_cartao,app_baixa_automatica,app_imprimir_danfe,app_enviar_email," &
                                  "nao_controlar_entrega,ifood_authorizationCode,ifood_userCode,ifood_authorizationCodeVerifier,ifood_refresh_token,ifood_token,obs,nome_loja) " &
                                  "VALUES(@p0,'IFOOD',1,'OPERADOR',NOW(),@p1,@p2,@p3,'0','1','0','0','0','0','0',False,'','','','','','',@p4)",
                                  idLoja, If(idLoja = Loja, Usuario, UsuarioB), Senha, If(idLoja = Loja, "pos-loja", "pos-loja-b"),
                                  "{""id"":""" & If(idLoja = Loja, "pos-loja", "pos-loja-b") & """,""nome"":""Loja POS""}")
            Next
            marketplace.CadastrarUsuarioPos(Usuario, Senha, "pos-loja")
            marketplace.ColocarPedidoApp("ifood", PedidoPos("pos-1", "5101"))
            marketplace.ColocarPedidoApp("ifood", PedidoPos("pos-2", "5102"))
            marketplace.ColocarPedidoApp("ifood", PedidoPos("pos-b1", "5201", "pos-loja-b"))
            marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("merchant-1", "loja-merchant", "5301"))
            Dim ifood = CType(AmbienteMarketplace.AposLicenca(GetType(FuncoesPedidosIFOOD), Loja), FuncoesPedidosIFOOD)
            Dim ifoodB = CType(AmbienteMarketplace.AposLicenca(GetType(FuncoesPedidosIFOOD), LojaB), FuncoesPedidosIFOOD)

            ' Store B's login is refused while the service does not know it: nothing is polled.
            Assert.Contains("credenciais recusadas", Assert.ThrowsAny(Of Exception)(Function() ifoodB.ObterPedidos()).Message)
            Assert.Empty(ifoodB.eventoPolling)
            marketplace.CadastrarUsuarioPos(UsuarioB, Senha, "pos-loja-b")

            ' The poll lists both orders and reads the first; its import then reads the licence file, which refuses.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() ifood.ObterPedidos())
            Assert.Contains("licença", ex.Message)
            Assert.Equal({"pos-1", "pos-2"}, ifood.eventoPolling.Select(Function(e) e.CorrelationId).ToArray())
            Assert.Contains(marketplace.Chamadas, Function(c) c.Metodo = "GET" AndAlso c.Caminho = "/v3.0/orders/pos-1")
            Assert.True(ifood.Acknowledgment("pos-1"))
            Assert.True(ifood.Acknowledgment("pos-2"))
            Assert.Equal(2, marketplace.EventosPendentes)
            Assert.Contains("licença", Assert.ThrowsAny(Of Exception)(Function() ifoodB.ObterPedidos()).Message)
            Assert.Equal({"pos-b1"}, ifoodB.eventoPolling.Select(Function(e) e.CorrelationId).ToArray())
            Assert.True(ifoodB.Acknowledgment("pos-b1"))
            Assert.Equal(1, marketplace.EventosPendentes)

            ' The monitor's accept (Integration, then Confirmation), dispatch and cancel (Rejection).
            Assert.True(ifood.Integration("pos-1"))
            Assert.Equal("CONFIRMED", marketplace.StatusPedido("pos-1"))
            Assert.True(ifood.Dispatch("pos-1"))
            Assert.Equal("DISPATCHED", marketplace.StatusPedido("pos-1"))
            Assert.True(ifood.Rejection("pos-2", "PRODUTO EM FALTA"))
            Assert.Equal("CANCELLED", marketplace.StatusPedido("pos-2"))
            Assert.False(ifood.Dispatch("pos-2"))
            ' Each store's login changes its own order only.
            Assert.False(ifoodB.Rejection("pos-1", "PRODUTO EM FALTA"))
            Assert.False(ifood.Dispatch("merchant-1"))
            Assert.True(ifoodB.Integration("pos-b1"))
            Assert.Equal({"DISPATCHED", "PLACED", "CONFIRMED"}, {"pos-1", "merchant-1", "pos-b1"}.Select(Function(id) marketplace.StatusPedido(id)).ToArray())
            Dim codigos = ambiente.Consulta("SELECT correlationId, idloja, code FROM gw_vendas_ifood WHERE idloja IN (@p0,@p1) ORDER BY correlationId", Loja, LojaB)
            Assert.Equal({"pos-1 943 DISPATCHED", "pos-2 943 CANCELLED", "pos-b1 945 CONFIRMED"},
                         codigos.Rows.Cast(Of DataRow).Select(Function(r) r("correlationId") & " " & r("idloja") & " " & r("code")).ToArray())
        End Using
    End Sub

End Class
