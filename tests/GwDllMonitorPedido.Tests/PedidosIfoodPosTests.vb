Imports GwDllMonitorPedido
Imports Xunit

''' <summary>
''' A store whose app row is IFOOD (the older POS API, [URLS] IFOOD_POS): 040's FuncoesPedidosIFOOD as the monitor holds it after
''' the licence check polls the orders placed on the stand-in and reads the first until its import reads the licence file;
''' behind that read, the orders are acknowledged and the monitor's confirmation, dispatch and cancellation change their
''' status there and in gw_vendas_ifood. A second store's login (refused until the service knows it) polls, reads and changes
''' only its own store's order, and neither store's sees the other's or a third store's merchant API (IFOOD_2) order. The stores'
''' rows are saved as 047's integration screen saves them (no token dates). Behind the import's read, the poll hands the first
''' order to the monitor's launch (040 FuncoesApp.Funcoes.GravaPedido, new version's sale), which stops where it saves the
''' customer and, behind that, where 034's item launch reloads the customer: the item's row is then posted with the launch's figures.
''' </summary>
Public Class PedidosIfoodPosTests

    Private Const Loja As Integer = 943
    Private Const Usuario As String = "loja.pos"
    Private Const Senha As String = "senha-pos"
    Private Const LojaB As Integer = 945
    Private Const UsuarioB As String = "loja.pos.b"

    Private Shared Function PedidoPos(id As String, referencia As String, Optional merchant As String = "pos-loja") As String
        Return "{""id"":""" & id & """,""reference"":""" & id & """,""shortReference"":""" & referencia & """,""createdAt"":""2026-12-14T12:00:00""," &
               """merchant"":{""id"":""" & merchant & """,""name"":""Loja POS""},""customer"":{""id"":9,""name"":""CLIENTE POS"",""phone"":""0800 705 0500 ID: 12345678""}," &
               """items"":[{""name"":""X-Burger"",""quantity"":2,""price"":15.0,""totalPrice"":30.0,""externalCode"":""101""}]," &
               """subTotal"":30.0,""deliveryFee"":5.0,""totalPrice"":35.0,""deliveryDateTime"":""2026-12-14T12:40:00""," &
               """deliveryAddress"":{""formattedAddress"":""RUA DA ASSEMBLEIA, 10"",""streetName"":""RUA DA ASSEMBLEIA"",""streetNumber"":""10"",""city"":""RIO DE JANEIRO"",""state"":""RJ""," &
               """neighborhood"":""CENTRO"",""postalCode"":""20040002"",""complement"":"""",""reference"":""""},""deliveryMethod"":{""mode"":""DELIVERY""}," &
               """payments"":[{""name"":""CREDITO"",""code"":""RAM"",""value"":35.0,""prepaid"":true}]}"
    End Function

    <Fact>
    Public Sub PedidoIfoodPosEhLidoConfirmadoDespachadoECancelado()
        Using ambiente As New AmbienteVendas(), marketplace = AmbienteMarketplace.NovoMarketplace()
            For Each idLoja In {Loja, LojaB}
                ambiente.LimpaLoja(idLoja)
                ambiente.LimpaLoja(idLoja, "mirevel_app", "gw_vendas_ifood", "gw_market_place_token", "gw_clientes", "gw_clientes_endereco",
                                   "gw_formas_recebimento", "gw_formas_recebimento_ifood")
                ambiente.CadastraConfiguracao(idLoja, 1)
                ' cls_integracao.GravaConfigApp's INSERT of a POS login that imports automatically (no token, no token dates).
                ambiente.Consulta("INSERT INTO mirevel_app(idloja,empresa,codigo_operador,nome_operador,datahora,user_name,password,merchant_id,app_imprimir_pedido," &
                                  "app_importacao_automatica,app_imprimir_expedicao,app_imprimir_cartao,app_baixa_automatica,app_imprimir_danfe,app_enviar_email," &
                                  "nao_controlar_entrega,ifood_authorizationCode,ifood_userCode,ifood_authorizationCodeVerifier,ifood_refresh_token,ifood_token,obs,nome_loja) " &
                                  "VALUES(@p0,'IFOOD',1,'OPERADOR',NOW(),@p1,@p2,@p3,'0','1','0','0','0','0','0',False,'','','','','','',@p4)",
                                  idLoja, If(idLoja = Loja, Usuario, UsuarioB), Senha, If(idLoja = Loja, "pos-loja", "pos-loja-b"),
                                  "{""id"":""" & If(idLoja = Loja, "pos-loja", "pos-loja-b") & """,""nome"":""Loja POS""}")
            Next
            ' Store A's product, open till and credit form, to which the registration links iFood's payment code.
            ambiente.InsereProduto(Loja, 101, "X-BURGER", 15D)
            ambiente.InsereAbertura(Loja, 1, 1, "OPERADOR", 0D)
            Dim formas = CType(AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja), GwCadastro.Operacoes).FormasRecebimento
            formas.IdFormaRecebimento = CInt(ambiente.Consulta("INSERT INTO gw_formas_recebimento(idloja,descricao,tipo,portal,gravar_ecf,ifood_codigo,ifood_descricao," &
                                                               "nao_visualizar_pdv,observacao,nome_operador,codigo_operador,datahora,numero_caixa,posicao,pendente_exportacao,pagamento_oline) " &
                                                               "VALUES(@p0,'CREDITO','CREDITO','0','0','','','0','','OPERADOR',1,NOW(),1,'0',1,0); SELECT LAST_INSERT_ID()", Loja).Rows(0)(0))
            formas.IdLoja = Loja : formas.IntegracaoCodigo = "RAM" : formas.IntegracaoDescricao = "CREDITO" : formas.Descricao = "CREDITO" : formas.Tipo = "CREDITO"
            formas.NomeOperadorLogado = "OPERADOR" : formas.CodigoOperadorLogado = 1
            formas.GravaFormasRecebimentoGatewayIntegracao()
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
            PedidoPosLancado(ambiente, ifood)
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

    ''' <summary>
    ''' The poll's import behind its licence read (the registrations the items are looked up in, as made after the licence), then
    ''' the monitor's launch of the first order, each later step on the same order as the code runs it.
    ''' </summary>
    Private Shared Sub PedidoPosLancado(ambiente As AmbienteVendas, ifood As FuncoesPedidosIFOOD)
        AmbienteMarketplace.DefineCampo(AmbienteMarketplace.ValorCampo(ifood, "utilitariosLocal"), "cadastroProdutos", AmbienteVendas.AposLicenca(GetType(GwCadastro.Operacoes), Loja))
        Dim pedidos = ifood.ObterPedidos()
        Assert.Equal({"pos-1", "pos-2"}, pedidos.Select(Function(p) p.numeroGuid).ToArray())
        ' FuncoesApp.Funcoes.ObterPedido hands them, with the row's automatic import, to its launch, which reads the licence file as it saves the customer.
        Dim app = CType(AmbienteMarketplace.AposLicenca(GetType(FuncoesApp.Funcoes), Loja), FuncoesApp.Funcoes)
        app.VersaoSistema = GwEnum.Enuns.VersaoSistemaEnum.NOVA
        app.importacaoAutomatica = True
        app.pedidos = pedidos
        Assert.Contains("licença", Assert.ThrowsAny(Of Exception)(Sub() app.GravaPedido()).Message)

        ' Behind that read: the customer as cls_clientes.GravaCliente writes it (then its address, and InsereCliente's reload by code).
        Dim pedido = pedidos(0)
        Dim cliente = CType(AmbienteMarketplace.ValorCampo(app, "cadastros"), GwCadastro.Operacoes).Cliente
        cliente.CodigoCliente = CInt(ambiente.Consulta("INSERT INTO gw_clientes(nome,sobrenome,nome_completo,numero_caixa,idloja,data_cadastro,data_alteracao,dddfixo,telefone," &
                                                       "dddcel,celular,titulo,tipo_cliente,ifood_id,valortaxa,codigo_operador,nome_operador,cpf,data_aniversario,pendente_exportacao) " &
                                                       "VALUES(@p0,@p1,@p2,1,@p3,NOW(),NOW(),@p4,@p5,@p4,@p5,@p11,@p6,@p7,@p8,@p9,@p10,'','',1); SELECT LAST_INSERT_ID()",
                                                       cliente.Nome, cliente.Sobrenome, cliente.NomeCompleto, Loja, cliente.DddPesquisa, cliente.TelefonePesquisa, cliente.TipoCliente,
                                                       cliente.IfoodId, cliente.ValorTaxaEntrega, cliente.CodigoOperador, cliente.NomeOperador, cliente.ObtemSexoTexo()).Rows(0)(0))
        cliente.GravaEndereco(cliente.Endereco)
        Assert.True(cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO))
        pedido.DadosCliente.codigo_cliente = cliente.CodigoCliente
        Passo(app, "GeraNumeroControle", pedido)
        Passo(app, "InserePagamento", pedido)
        ' The items' launch (034 Vendas.GravaProduto) reloads the customer through a new object, which reads the licence file; its Catch removes the row.
        Assert.Contains("licença", Assert.ThrowsAny(Of Exception)(Sub() Passo(app, "InsereProdutos", pedido)).Message)
        Dim vendas = CType(AmbienteMarketplace.ValorCampo(app, "vendas"), TorvaBex.Vendas)
        Dim dados = vendas.LancamentoDados
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0", Loja).Rows.Count)

        ' Behind it: that customer object, its licence filled as a valid file fills it, loads the customer; the item's row takes the launch's figures.
        AmbienteVendas.PreencheLicencas(vendas.cadastro.Cliente, Loja, 1)
        Assert.True(vendas.cadastro.Cliente.CarregaVariavelCliente())
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,numero_controle_delivery,codigo_produto,descricao_produto,quantidade,valor_unitario,subtotal," &
                          "total,setor_lancamento,modulo,codigo_cliente,nome_cliente,integracao_numero_pedido,datahora_pedido,baixa,excluido) " &
                          "VALUES(@p0,1,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,NOW(),0,0)",
                          Loja, dados.NumeroPedido, dados.NumeroControleDelivery, vendas.cadastro.Produtos.DadosGerais.CodigoProduto, vendas.cadastro.Produtos.DadosGerais.DescricaoProduto,
                          dados.Quantidade, vendas.cadastro.Produtos.DadosGerais.PrecoVenda, dados.SubTotal, dados.Total, dados.ObtemNomeSetorLancamentoPedido().Replace("_", " "),
                          dados.ObtemModuloTexto(), vendas.cadastro.Cliente.CodigoCliente, vendas.cadastro.Cliente.NomeCompleto, dados.IntegracaoNumeroPedido)
        Dim linha = ambiente.Consulta("SELECT * FROM gw_vendas WHERE idloja=@p0", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"101", "X-BURGER", "IFOOD", "DELIVERY", "5101"}, {"codigo_produto", "descricao_produto", "setor_lancamento", "modulo", "integracao_numero_pedido"}.Select(Function(c) CStr(linha(c))).ToArray())
        Assert.Equal({2D, 30D}, {CDec(linha("quantidade")), CDec(linha("total"))})
        Assert.Equal(cliente.CodigoCliente, CInt(linha("codigo_cliente")))
        ' The order's payment, posted by InserePagamento under the same order number, on the credit form its code is linked to.
        Dim pagamento = ambiente.Consulta("SELECT numero_pedido, descricao, valor, modulo FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=0", Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal({CStr(linha("numero_pedido")), "CREDITO", "35", "DELIVERY"}, {CStr(pagamento(0)), CStr(pagamento(1)), CDec(pagamento(2)).ToString("0"), CStr(pagamento(3))})
    End Sub

    ''' <summary>A step of FuncoesApp.Funcoes (private) on the order, its own exception passed on.</summary>
    Private Shared Sub Passo(app As FuncoesApp.Funcoes, nome As String, pedido As cls_pedido_geral)
        Try
            GetType(FuncoesApp.Funcoes).GetMethod(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(app, {pedido})
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

End Class
