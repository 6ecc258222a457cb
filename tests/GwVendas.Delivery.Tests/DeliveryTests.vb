Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' Delivery screen: the customer look-up (phone, search screen, service-area map) and registration, the open order's fee
''' and items, the day calendar, the dispatch list. Engine steps that re-read the licence file on every call (the phone
''' step's pending-order count, the customer save, the lists) or through an object made during the call (the item launch)
''' are tested to stop with the code's own licence message, writing nothing.
''' </summary>
Public Class DeliveryTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    ''' <summary>The phone of a registered customer: the screen finds him and loads him; the order step then refuses (licence).</summary>
    <Fact>
    Public Sub TelefoneCadastrado_AchaOClienteEParaNaLicencaDoPedido()
        ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "988887777"
        Assert.False(tela.ChecagemInicialFormulario())
        Dim erros = ambiente.ErrosGravados()
        Assert.Contains(SemLicenca, erros)
        ' The refusal comes from the order step, after the customer was found and loaded.
        Assert.Contains("TorvaBex.Vendas.DeliveryVerificaQuantosPedidosTemPendente", erros)
        Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>The customer found by the phone is shown: name, address, CPF and his delivery fee in the fee box.</summary>
    <Fact>
    Public Sub ClienteEncontrado_MostraNomeEnderecoETaxa()
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        Dim tela = ambiente.TelaDelivery()
        mdl_formularios.configuracao.Geral.DeliveryOpcaoTaxaConfig = MireVel.DeliveryOpcaoTaxaConfig.POR_BAIRRO
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        Assert.True(tela.CarregaDadosCliente(), Explica())
        ambiente.SemErros()
        Assert.Equal("Maria Souza", tela.lblNome.Text)
        Assert.Equal("Rua Das Flores 10, Centro, Niteroi", tela.lblEndereco.Text)
        Assert.Equal("7,50", tela.txtTaxa.Text)
        Assert.Equal(id, mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente)
    End Sub

    ''' <summary>
    ''' A customer who has never ordered (no last-order dates, as a new registration leaves him) is loaded all the same: his
    ''' record reads the missing dates as no date, and the screen shows him.
    ''' </summary>
    <Fact>
    Public Sub ClienteQueNuncaPediu_ECarregado()
        Dim id = ambiente.InsereCliente("21", "977776666", "JOANA", "PRADO", 6D, jaPediu:=False)
        Dim tela = ambiente.TelaDelivery()
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        Assert.True(tela.CarregaDadosCliente(), Explica())
        ambiente.SemErros()
        Assert.Equal("Joana Prado", tela.lblNome.Text)
        Assert.Equal(Date.MinValue, mdl_formularios.cadastro.Cliente.Data_ultimo_pedido)
    End Sub

    ''' <summary>
    ''' A phone shared by two customers: the delivery screen lists both (frm_clientes_listagem) and the operator picks the
    ''' second; the delivery screen takes him, and its order step then re-reads the licence file and refuses (the screen
    ''' starts a new sale).
    ''' </summary>
    <Fact>
    Public Sub TelefoneDeDoisClientes_ListaEEscolheUm()
        ambiente.InsereCliente("21", "955554444", "PEDRO", "ALVES", 5D)
        Dim segundo = ambiente.InsereCliente("21", "955554444", "LUCIA", "ALVES", 5D)
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "955554444"
        Dim listados = 0
        Using janela As New OperaJanela(Of frm_clientes_listagem)(Sub(f)
                                                                      listados = f.tvClientes.RowCount
                                                                      For i = 0 To f.tvClientes.RowCount - 1
                                                                          If CInt(f.tvClientes.GetRowCellValue(i, "id")) = segundo Then f.tvClientes.FocusedRowHandle = i
                                                                      Next
                                                                      f.SelecionaCliente()
                                                                  End Sub)
            Assert.False(tela.ChecagemInicialFormulario())
            Assert.True(janela.Executou)
        End Using
        Assert.Equal(2, listados)
        Assert.Equal(segundo, mdl_formularios.form_clientes_listagem.codigoCliente)
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("DeliveryVerificaQuantosPedidosTemPendente", ambiente.ErrosGravados())
    End Sub

    ''' <summary>
    ''' New customer (F3) on the list of the two customers of a phone: the registration screen opens with the phone and is
    ''' closed; the list is searched again by that phone and still shows both.
    ''' </summary>
    <Fact>
    Public Sub ListaDoTelefone_NovoClienteRecarregaPeloTelefone()
        ambiente.InsereCliente("21", "955554444", "PEDRO", "ALVES", 5D)
        ambiente.InsereCliente("21", "955554444", "LUCIA", "ALVES", 5D)
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "955554444"
        Dim antes = 0, depois = 0
        Using cadastro As New OperaJanela(Of frm_cadastro_cliente)(Sub(c) c.Fechar())
            Using janela As New OperaJanela(Of frm_clientes_listagem)(Sub(f)
                                                                          antes = f.tvClientes.RowCount
                                                                          f.NovaCadastroCliente()
                                                                          depois = f.tvClientes.RowCount
                                                                          f.Fechar()
                                                                      End Sub)
                Assert.False(tela.ChecagemInicialFormulario())
                Assert.True(janela.Executou)
            End Using
            Assert.True(cadastro.Executou)
        End Using
        Assert.Equal({2, 2}, {antes, depois})
        ambiente.SemErros()
    End Sub

    ''' <summary>The customer search screen (frm_pesquisa_cliente): by name and by phone it lists the matching customers; confirming one makes him the active customer.</summary>
    <Fact>
    Public Sub PesquisaDeCliente_PorNomeEPorTelefone()
        ambiente.InsereCliente("21", "944443333", "VIRGILIO", "TESTEVI", 5D)
        Dim id = ambiente.InsereCliente("21", "933332222", "OTACILIA", "TESTEVI", 5D)
        Using form As New frm_pesquisa_cliente
            form.NovoFormLoad()
            form.cboOpcao.cbo.Text = "Nome"
            form.txtCriterio.txt.Text = "TESTEVI"
            form.PesquisaCliente()
            Assert.Equal(2, form.tvResultado.RowCount)
            Assert.Equal("   Pesquisa de Cliente (2)", form.tituloForm.lblTituloBrancoSuperior.Text)
            form.cboOpcao.cbo.Text = "Telefone"
            form.txtCriterio.txt.Text = "933332222"
            form.PesquisaCliente()
            Assert.Equal(1, form.tvResultado.RowCount)
            form.tvResultado.FocusedRowHandle = 0
            form.ConfirmaCliente()
        End Using
        Assert.Equal(id, mdl_formularios.cadastro.Cliente.CodigoCliente)
        ambiente.SemErros()
    End Sub

    ''' <summary>A phone too short: the code's own message, and no customer search.</summary>
    <Fact>
    Public Sub TelefoneCurto_DaTelefoneInvalido()
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "3333444"
        Assert.False(tela.ChecagemInicialFormulario())
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Telefone inválido!"))
        ambiente.SemErros()
    End Sub

    ''' <summary>An unknown phone opens the registration screen, filled with the DDD and phone; closed without saving, nothing goes on.</summary>
    <Fact>
    Public Sub TelefoneDesconhecido_AbreOCadastroComOTelefone()
        Dim tela = ambiente.TelaDelivery()
        tela.txtTelefone.Text = "977776666"
        Dim dddVisto = "", telefoneVisto = ""
        Using janela As New OperaJanela(Of frm_cadastro_cliente)(Sub(f)
                                                                     dddVisto = f.txtDdd.Text
                                                                     telefoneVisto = f.txtTelefone.Text
                                                                     f.Fechar()
                                                                 End Sub)
            Assert.False(tela.ChecagemInicialFormulario())
            Assert.True(janela.Executou)
        End Using
        Assert.Equal("21", dddVisto)
        Assert.Equal("977776666", telefoneVisto)
        ambiente.SemErros()
    End Sub

    ''' <summary>The registration screen as the delivery screen opens it for a new phone, the operator's fields filled.</summary>
    Private Function CadastroPreenchido(nome As String) As frm_cadastro_cliente
        mdl_formularios.configuracao.Geral.DeliveryNaoControlaAreaAtendimento = True
        Dim form As New frm_cadastro_cliente
        mdl_formularios.form_cadastro_cliente = form
        form.NovoFormLoad()
        form.txtDdd.Text = "21"
        form.txtTelefone.Text = "966665555"
        form.txtNome.Text = nome
        form.txtEndereco.Text = "Rua do Sol"
        form.txtNumero.Text = "45"
        form.txtBairro.Text = "Icarai"
        form.txtCidade.Text = "Niteroi"
        form.txtTaxa.Text = "6,00"
        form.dtpAniversario.EditValue = New Date(1985, 3, 2)
        Return form
    End Function

    ''' <summary>Save (btnGravar): the customer save re-reads the licence file and refuses with the code's own message; no row.</summary>
    <Fact>
    Public Sub CadastroGravado_ParaNaLicencaSemGravar()
        Dim form = CadastroPreenchido("Joana Prado")
        Clica(form, "btnGravar_Click")
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("GwCadastro.cls_clientes.GravaCliente", ambiente.ErrosGravados())
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_clientes WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>A customer without a name is refused before anything is saved, with the code's message.</summary>
    <Fact>
    Public Sub CadastroSemNome_PedeONome()
        Dim form = CadastroPreenchido("   ")
        Clica(form, "btnGravar_Click")
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o nome do cliente!"))
        ambiente.SemErros()
    End Sub

    ''' <summary>
    ''' The service-area map of the registration screen: the store (at the licence's coordinates) serves one area; the
    ''' screen, shown, draws it on its map. A customer whose address the look-up placed outside it gets the code's own
    ''' "out of the service area" question (answered No: nothing saved); one placed inside goes on to the save, which
    ''' re-reads the licence file and refuses.
    ''' </summary>
    <Fact>
    Public Sub MapaDeAtendimento_ForaDaAreaPerguntaDentroSegueParaOCadastro()
        ambiente.Banco.Consulta("DELETE FROM gw_config_delivery_area WHERE idloja=@p0", Loja)
        ambiente.Banco.Consulta("INSERT INTO gw_config_delivery_area(idloja,area,valor,excluido,manual) VALUES(@p0,'-22,90|-43,12@-22,90|-43,08@-22,94|-43,08@-22,94|-43,12',@p1,0,0)", Loja, 6D)
        ambiente.Banco.Consulta("UPDATE mirevel SET delivery_nao_controlar_area=0 WHERE idloja=@p0", Loja)
        mdl_formularios.configuracao.ObterConfiguracao(0)
        With mdl_formularios.licenca.Cliente(0).Endereco
            .Latitude = "-22,92"
            .Longitude = "-43,10"
        End With
        mensagens.Dispose()
        Using resposta As New RespondeMensagens(DialogResult.No)
            Dim form As New frm_cadastro_cliente
            mdl_formularios.form_cadastro_cliente = form
            form.Show()
            AmbienteGwVendas.Espera(Function() form.mcMapa.Layers.OfType(Of DevExpress.XtraMap.VectorItemsLayer).Any(), 8000)
            Assert.True(form.mcMapa.Layers.OfType(Of DevExpress.XtraMap.VectorItemsLayer).Any(), Explica())
            form.txtDdd.Text = "21"
            form.txtTelefone.Text = "966665555"
            form.txtNome.Text = "Joana Prado"
            form.txtEndereco.Text = "Rua do Sol"
            form.txtNumero.Text = "45"
            form.txtBairro.Text = "Icarai"
            form.txtCidade.Text = "Niteroi"
            form.txtTaxa.Text = "6,00"
            form.dtpAniversario.EditValue = New Date(1985, 3, 2)
            form.lblLatitude.Text = "-22,80"
            form.lblLongitude.Text = "-43,30"
            ambiente.MarcaLog()
            Assert.False(form.ValidaAreaAtendimento())
            Assert.Contains(resposta.Textos, Function(t) t.Contains("Cliente fora da arêa de atendimento"))
            ambiente.SemErros()
            form.lblLatitude.Text = "-22,92"
            form.lblLongitude.Text = "-43,10"
            form.jaValidouEndereco = False
            Assert.True(form.ValidaAreaAtendimento())
            Assert.Single(resposta.Textos, Function(t) t.Contains("Cliente fora da arêa de atendimento"))
            form.Dispose()
        End Using
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("GwCadastro.cls_clientes.GravaCliente", ambiente.ErrosGravados())
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_clientes WHERE idloja=@p0", Loja).Rows.Count)
    End Sub

    ''' <summary>A CEP of other than eight digits is refused.</summary>
    <Fact>
    Public Sub CadastroComCepCurto_DaCepInvalido()
        Dim form = CadastroPreenchido("Joana Prado")
        form.txtCep.Text = "2420"
        Assert.False(form.ValidaCampos())
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Cep inválido!"))
    End Sub

    ''' <summary>
    ''' The fee by distance (bands in km): a customer 850 m away, as the map look-up writes a distance under one kilometre, takes
    ''' the band up to 2 km (5,00).
    ''' </summary>
    <Fact>
    Public Sub TaxaPorKilometragem_DistanciaEmMetros_FaixaDoQuilometro()
        ambiente.Banco.Consulta("DELETE FROM gw_config_delivery_km WHERE idloja=@p0", Loja)
        ambiente.Banco.Consulta("INSERT INTO gw_config_delivery_km(idloja,excluido,km_inicio,km_final,valor) VALUES(@p0,0,0,2,5),(@p0,0,2,10,9)", Loja)
        Try
            Dim form = CadastroPreenchido("Joana Prado")
            form.txtTaxa.Text = ""
            form.lblDistancia.Text = "850 m"
            Assert.True(form.ObtemTaxaPorKilometragem())
            Assert.Equal("5,00", form.txtTaxa.Text)
            ambiente.SemErros()
            form.Dispose()
        Finally
            ambiente.Banco.Consulta("DELETE FROM gw_config_delivery_km WHERE idloja=@p0", Loja)
        End Try
    End Sub

    ''' <summary>
    ''' Commissions (its menu key) while the customer's order 7001 is being entered: the code's own "Finalize a venda primeiro!",
    ''' and the order stays on the screen (no new sale).
    ''' </summary>
    <Fact>
    Public Sub ComissoesComPedidoAberto_PedeParaFinalizar()
        Dim tela = TelaComPedido()
        tela.Comissoes()
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Finalize a venda primeiro!"))
        Assert.Equal(7001L, CLng(mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido))
        ambiente.SemErros()
    End Sub

    ''' <summary>The calendar's day window lists the delivery orders due that day only (one line an item), not other days'.</summary>
    <Fact>
    Public Sub CalendarioDoDia_ListaOsPedidosDoDia()
        Dim dia = Date.Today.AddDays(2)
        ambiente.InsereItemDelivery(7001, 11, 1, "MARIA SOUZA", dia.AddHours(19), 45)
        ambiente.InsereItemDelivery(7002, 12, 2, "JOSE LIMA", dia.AddHours(20), 30)
        ambiente.InsereItemDelivery(7003, 13, 3, "ANA REIS", dia.AddDays(1).AddHours(12), 25)
        Using form As New frm_delivery_detalhe_calendario(dia)
            form.CarregaPedidos()
            Dim pedidos = CType(form.grdControlPedidos.DataSource, DataTable)
            Assert.Equal({"MARIA SOUZA", "JOSE LIMA"}, pedidos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("nome_cliente"))).ToArray())
        End Using
        ambiente.SemErros()
    End Sub

    Private Function Linhas() As DataTable
        Return ambiente.Banco.Consulta("SELECT descricao_produto, quantidade, total, servico, total_com_servico, numero_controle_delivery FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001 AND excluido=0 ORDER BY id", Loja)
    End Function

    Private Function EnderecosDoCliente(codigoCliente As Integer) As DataTable
        Return ambiente.Banco.Consulta("SELECT endereco, valor_taxa FROM gw_clientes_endereco WHERE idloja=@p0 AND codigo_cliente=@p1 ORDER BY id", Loja, codigoCliente)
    End Function

    ''' <summary>
    ''' A new fee typed for the open order: the engine puts it on the order's first line (service and total with service).
    ''' Its last step keeps the fee on the customer's address: the customer it reloads holds his registered addresses, the
    ''' active one first (here the newer of two), the fee is put on that one and the customer save is called, which re-reads
    ''' the licence file and refuses. What that save does after its licence read (GravaEndereco of the list) is then run:
    ''' the new fee lands on the active address only, and no address is added.
    ''' </summary>
    <Fact>
    Public Sub TaxaDoPedido_GravaNoPedidoENoEnderecoAtivo()
        Dim tela = TelaComPedido()
        Dim id = mdl_formularios.cadastro.Cliente.CodigoCliente
        ambiente.Banco.Consulta("UPDATE gw_clientes_endereco SET ativo=0 WHERE idloja=@p0 AND codigo_cliente=@p1", Loja, id)
        ambiente.Banco.Consulta("INSERT INTO gw_clientes_endereco(codigo_cliente,idloja,cep,endereco,numero,complemento,referencia,bairro,cidade,estado,uf,ativo,valor_taxa,excluido) " &
                                "VALUES(@p0,@p1,'24030000','RUA NOVA','200','','','INGA','NITEROI','RJ','RJ',1,7.5,0)", id, Loja)
        Assert.Equal("11", tela.lblNumeroControle.Text)
        tela.txtTaxa.Text = "9,00"
        tela.GravaTaxaEntrega()
        Dim linha = Linhas().Rows(0)
        Assert.Equal(45D, CDec(linha("total")))
        Assert.Equal(9D, CDec(linha("servico")))
        Assert.Equal(54D, CDec(linha("total_com_servico")))
        Assert.DoesNotContain(mensagens.Textos, Function(t) t.Contains("Endereço do cliente não localizado"))
        Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
        Assert.Contains("TorvaBex.Vendas.DeliveryAlteraTaxaEntregaFixa", ambiente.ErrosGravados())

        ' The refusal comes from the customer save: the fee was already put on the reloaded customer's first address.
        Dim cliente = mdl_formularios.vendasFuncoes.cadastro.Cliente
        Assert.Equal({"RUA NOVA", "RUA DAS FLORES"}, cliente.Endereco.Select(Function(e) e.Endereco).ToArray())
        Assert.Equal(9.0, cliente.Endereco(0).ValorTaxaEntrega)
        cliente.GravaEndereco(cliente.Endereco)
        Dim enderecos = EnderecosDoCliente(id)
        Assert.Equal(2, enderecos.Rows.Count)
        Assert.Equal("RUA DAS FLORES", enderecos.Rows(0)("endereco"))
        Assert.Equal(7.5D, CDec(enderecos.Rows(0)("valor_taxa")))
        Assert.Equal("RUA NOVA", enderecos.Rows(1)("endereco"))
        Assert.Equal(9D, CDec(enderecos.Rows(1)("valor_taxa")))
    End Sub

    ''' <summary>A customer with no registered address: the fee goes on the order and its last step ends with the code's own message.</summary>
    <Fact>
    Public Sub TaxaDoPedido_ClienteSemEndereco_DizEnderecoNaoLocalizado()
        Dim tela = TelaComPedido()
        ambiente.Banco.Consulta("DELETE FROM gw_clientes_endereco WHERE idloja=@p0", Loja)
        tela.txtTaxa.Text = "9,00"
        tela.GravaTaxaEntrega()
        Assert.Equal(54D, CDec(Linhas().Rows(0)("total_com_servico")))
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Endereço do cliente não localizado, não foi possível alterar a taxa de entrega!"))
        Assert.Empty(mdl_formularios.vendasFuncoes.cadastro.Cliente.Endereco)
    End Sub

    ''' <summary>
    ''' An item typed by its code and quantity on the customer's open order, the user passing from the phone to the code
    ''' field: the order stays a delivery, the product is found and the launch begins;
    ''' the engine's launch (GravaProduto) makes a new customer object and reloads the customer through it, and that object
    ''' reads the licence file: the launch refuses with the code's own message and the order keeps its one line.
    ''' </summary>
    <Fact>
    Public Sub ItemDoPedido_ParaNaLicencaDoNovoCliente()
        ambiente.Banco.Consulta("DELETE FROM gw_produto WHERE idloja=@p0", Loja)
        ambiente.Banco.InsereProduto(Loja, 102, "GUARANA LATA", 6D)
        Dim tela = TelaComPedido()
        mdl_formularios.configuracao.Caixa.IgnorarProdutosEspeciais = True
        For Each campo As Control In {tela.txtTelefone, tela.txtCodigo}
            GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(campo.Controls(0), {EventArgs.Empty})
        Next
        Assert.Equal(CytaRio.ModuloSistema.Delivery, mdl_formularios.vendasFuncoes.LancamentoDados.Modulo)
        tela.txtCodigo.Text = "102"
        tela.txtQtd.Text = "2"
        Assert.False(tela.GravaProduto())
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("TorvaBex.Vendas.GravaProdutoVenda", ambiente.ErrosGravados())
        Assert.Equal({"PIZZA"}, Linhas().Rows.Cast(Of DataRow).Select(Function(r) r("descricao_produto").ToString).ToArray())
    End Sub

    ''' <summary>The dispatch screen lists the orders to hand to a courier through the engine, which re-reads the licence file: refused, empty list.</summary>
    <Fact>
    Public Sub ExpedicaoListaPedidos_ParaNaLicenca()
        ambiente.InsereItemDelivery(7001, 11, 1, "MARIA SOUZA", Date.Today, 45)
        Using form As New frm_delivery_expedicao
            form.NovoFormLoad()
            Assert.Equal(0, form.tvPedido.RowCount)
        End Using
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("DeliveryCarregaPedidos", ambiente.ErrosGravados())
    End Sub

    ''' <summary>What the code logged and the boxes it showed, for a failing assertion.</summary>
    Private Function Explica() As String
        Return ambiente.ErrosGravados() & " | caixas: " & String.Join(" || ", mensagens.Textos)
    End Function
End Class
