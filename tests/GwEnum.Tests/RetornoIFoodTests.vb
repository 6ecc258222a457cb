' Checks that iFood JSON, parsed with Newtonsoft.Json, lands in the GwEnum.RetornoIFood classes in
' the fields the order monitor reads. There are three cases: a list of polling events, a full
' order and an OAuth token. Each test parses a literal string and asserts the values back,
' including properties whose names differ from the JSON keys.
Imports GwEnum.RetornoIFood
Imports Newtonsoft.Json
Imports Xunit

Public Class RetornoIFoodTests

    <Fact>
    Public Sub EventosEDetalhesDoPedidoChegamNasClassesComoOMonitorLe()
        ' There are two events. The second has no merchantId or createdAt, and its metadata is an
        ' object that is read by key.
        Dim eventos = JsonConvert.DeserializeObject(Of List(Of RespostaPolling))(
            "[{""id"":""e1"",""code"":""PLC"",""fullCode"":""PLACED"",""orderId"":""o-77"",""merchantId"":""m1"",""createdAt"":""2026-12-14T12:00:00Z""}," &
            "{""id"":""e2"",""code"":""CAR"",""fullCode"":""CANCELLATION_REQUESTED"",""orderId"":""o-78"",""metadata"":{""reason"":""cliente""}}]")
        Assert.Equal(2, eventos.Count)
        Assert.Equal("PLACED", eventos(0).fullCode)
        Assert.Equal("o-77", eventos(0).orderId)
        ' ToString turns the JSON value stored under "reason" into plain text.
        Assert.Equal("cliente", eventos(1).metadata("reason").ToString())

        ' The order fills every nested part the asserts read: customer phone, an item with one
        ' option, a benefit split between sponsors, totals, a cash payment and a delivery address
        ' with coordinates.
        Dim pedido = JsonConvert.DeserializeObject(Of RespostaDetalhesPedido)(
            "{""id"":""o-77"",""displayId"":""4521"",""orderType"":""DELIVERY"",""merchant"":{""id"":""m1"",""name"":""Loja""}," &
            """customer"":{""name"":""Ana Maria Silva"",""phone"":{""number"":""0800 700 1234"",""localizer"":""12345678""}}," &
            """items"":[{""index"":1,""name"":""Pizza"",""externalCode"":""101"",""quantity"":1,""unitPrice"":40.0,""totalPrice"":45.5,""addition"":5.5," &
            """options"":[{""name"":""Borda"",""groupName"":""Bordas"",""externalCode"":""9"",""quantity"":1,""unitPrice"":5.5,""addition"":5.5}]}]," &
            """benefits"":[{""value"":10.0,""target"":""CART"",""sponsorshipValues"":[{""name"":""IFOOD"",""value"":6.0},{""name"":""MERCHANT"",""value"":4.0}]}]," &
            """total"":{""subTotal"":45.5,""deliveryFee"":5.0,""additionalFees"":1.5,""benefits"":10.0,""orderAmount"":42.0}," &
            """payments"":{""prepaid"":0,""pending"":42.0,""methods"":[{""value"":42.0,""method"":""CASH"",""type"":""OFFLINE"",""cash"":{""changeFor"":50.0}}]}," &
            """delivery"":{""mode"":""DEFAULT"",""deliveredBy"":""MERCHANT"",""pickupCode"":""1234"",""deliveryAddress"":{""streetName"":""Rua A"",""streetNumber"":""10""," &
            """neighborhood"":""Centro"",""city"":""Cidade"",""postalCode"":""01000000"",""coordinates"":{""latitude"":-23.5,""longitude"":-46.6}}}}")

        Assert.Equal("4521", pedido.displayId)
        Assert.Equal("0800 700 1234", pedido.customer.phone.number)
        ' The JSON key "addition" is expected to arrive in the property addtion.
        Assert.Equal(5.5, pedido.items(0).addtion)
        Assert.Equal("Bordas", pedido.items(0).options(0).groupName)
        ' The benefit of 10.0 splits into 6.0 IFOOD and 4.0 MERCHANT. Single picks the MERCHANT
        ' share by name and throws if no entry or more than one has that name.
        Assert.Equal(4.0, pedido.benefits(0).sponsorshipValues.Single(Function(s) s.name = "MERCHANT").value)
        ' The fees add up as 5.0 + 1.5 = 6.5. The literal is consistent with orderAmount 42.0 =
        ' 45.5 + 6.5 - 10.0.
        Assert.Equal(6.5, pedido.total.deliveryFee + pedido.total.additionalFees)
        Assert.Equal("CASH", pedido.payments.methods(0).method)
        Assert.Equal(50.0, pedido.payments.methods(0).cash.changeFor)
        ' The cash method carries no card object, so card stays Nothing.
        Assert.Null(pedido.payments.methods(0).card)
        Assert.Equal(-46.6, pedido.delivery.deliveryAddress.coordinates.longitude)
    End Sub

    <Fact>
    Public Sub TokenTrazOPrazoDoCampoExpiresIn()
        Dim token = JsonConvert.DeserializeObject(Of RespostaOauthToken)("{""accessToken"":""abc"",""type"":""bearer"",""expiresIn"":21600}")
        Assert.Equal("abc", token.accessToken)
        ' The JSON key "expiresIn" is expected in the property expiriesIn.
        Assert.Equal(21600, token.expiriesIn)
    End Sub

End Class
