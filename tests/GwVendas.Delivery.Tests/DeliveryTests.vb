Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' Delivery: the customer look-up and registration, items, fee, finish, dispatch, the list and calendar of orders. The
''' delivery engine (TorvaBex.Vendas Delivery*) and the customer save (cls_clientes.GravaCliente) read the licence file on
''' every call: those steps are tested to stop with the code's own licence message, writing nothing.
''' </summary>
Public Class DeliveryTests
    Implements IClassFixture(Of AmbienteDelivery), IDisposable

    Private Const SemLicenca As String = "Arquivo de licença não foi encontrado!"
    Private ReadOnly ambiente As AmbienteDelivery
    ''' <summary>Every message box of a test is answered (Yes / OK) and its text kept.</summary>
    Private ReadOnly mensagens As New RespondeMensagens(DialogResult.Yes)

    Public Sub New(a As AmbienteDelivery)
        ambiente = a
        ambiente.LimpaDelivery()
        ambiente.PreparaPrograma()
        ambiente.MarcaLog()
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

    ''' <summary>A CEP of other than eight digits is refused.</summary>
    <Fact>
    Public Sub CadastroComCepCurto_DaCepInvalido()
        Dim form = CadastroPreenchido("Joana Prado")
        form.txtCep.Text = "2420"
        Assert.False(form.ValidaCampos())
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Cep inválido!"))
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

    ''' <summary>The screen with a registered customer's order open (as ChecagemInicialFormulario leaves it after a valid licence).</summary>
    Private Function TelaComPedido() As frm_delivery
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 7.5D)
        Dim tela = ambiente.TelaDelivery()
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        tela.CarregaDadosCliente()
        mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido = 7001
        ambiente.MarcaLog()
        Return tela
    End Function

    ''' <summary>
    ''' A new fee typed for an open order: with no line of the order, the code's own refusal; with the order's line, the
    ''' engine's fee change re-reads the licence file and refuses. The line keeps its values.
    ''' </summary>
    <Fact>
    Public Sub TaxaDoPedido_ParaNaLicenca()
        Dim tela = TelaComPedido()
        tela.txtTaxa.Text = "9,00"
        tela.GravaTaxaEntrega()
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Não foi possível selecionar os dados do pedido!"))
        ambiente.InsereItemDelivery(7001, 11, mdl_formularios.cadastro.Cliente.CodigoCliente, "MARIA SOUZA", Date.Today, 45)
        ambiente.MarcaLog()
        tela.GravaTaxaEntrega()
        Assert.Contains(SemLicenca & "  ", ambiente.ErrosGravados().Replace(vbLf, " "))
        Assert.Contains("TorvaBex.Vendas.DeliveryAlteraTaxaEntregaFixa", ambiente.ErrosGravados())
        Assert.Equal(45.0, CDbl(ambiente.Banco.Consulta("SELECT total FROM gw_vendas WHERE idloja=@p0", Loja).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' An item typed by its code and quantity on the customer's open order: the product is found, and the sale engine's
    ''' launch (GravaProdutoVenda) re-reads the licence file and refuses; no line is written.
    ''' </summary>
    <Fact>
    Public Sub ItemDoPedido_ParaNaLicenca()
        ambiente.Banco.Consulta("DELETE FROM gw_produto WHERE idloja=@p0", Loja)
        ambiente.Banco.InsereProduto(Loja, 101, "PIZZA CALABRESA", 45D)
        Dim tela = TelaComPedido()
        mdl_formularios.configuracao.Caixa.IgnorarProdutosEspeciais = True
        tela.txtCodigo.Text = "101"
        tela.txtQtd.Text = "2"
        Assert.False(tela.GravaProduto())
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Contains("TorvaBex.Vendas.GravaProdutoVenda", ambiente.ErrosGravados())
        Assert.Equal(0, ambiente.Banco.Consulta("SELECT id FROM gw_vendas WHERE idloja=@p0", Loja).Rows.Count)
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

    Public Sub Dispose() Implements IDisposable.Dispose
        mensagens.Dispose()
    End Sub
End Class
