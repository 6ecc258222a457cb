Imports GwEnum.Enuns
Imports Xunit

''' <summary>
''' 047's settings screens on the rows that the program makes for a new store and till (cls_configuracao's ObtemIdConfiguracao and
''' ObtemIdConfigCx insert them with only the store and till): each screen's settings load without an error, and what its save
''' sets comes back as the screen reads it. Behind the licence check (AmbienteAposLicenca); the screens' own value-to-control lines
''' are noted beside each step.
''' </summary>
Public Class TelasRecarregamOQueGravamTests
    Implements IClassFixture(Of AmbienteAposLicenca)

    Private ReadOnly ambiente As AmbienteAposLicenca
    Private ReadOnly configuracao As GwConfiguracoes.cls_configuracao

    Public Sub New(a As AmbienteAposLicenca)
        ambiente = a
        ambiente.LimpaLoja(AmbienteAposLicenca.Loja, "mirevel", "gw_config_cx", "gw_config_impressor")
        configuracao = AmbienteAposLicenca.NovaConfiguracao()
        configuracao.ObtemIdConfiguracao()
        configuracao.ObtemIdConfigCx()
    End Sub

    Private Function Nova() As GwConfiguracoes.cls_configuracao
        Return AmbienteAposLicenca.NovaConfiguracao()
    End Function

    ''' <summary>frm_controle_interno: the purchase check, the check-out stock write-off, the portal's sales and the status check.</summary>
    <Fact>
    Public Sub ControleInterno()
        Dim interno = configuracao.ControleInterno
        Assert.True(interno.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx))
        Assert.False(interno.ChecagemCompras)
        interno.ChecagemCompras = True
        interno.TrabalharCheckOutBaixaEstoque = True
        interno.BaixarVendaPortal = True
        interno.ChecagemStatusSistema = True
        interno.GravaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx)

        Dim lido = Nova().ControleInterno
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx))
        Assert.True(lido.ChecagemCompras)
        Assert.True(lido.TrabalharCheckOutBaixaEstoque)
        Assert.True(lido.BaixarVendaPortal)
        Assert.True(lido.ChecagemStatusSistema)
    End Sub

    ''' <summary>frm_controle_vendas_geral: the inverted order coupon.</summary>
    <Fact>
    Public Sub ControleVendasGeral()
        Dim geral = configuracao.ControleVendasGeral
        Assert.True(geral.CarregaConfiguracoes(configuracao.IdConfiguracao))
        geral.ImprimirCupomPedidoInvertido = True
        geral.GravaConfiguracao(configuracao.IdConfiguracao)

        Dim lido = Nova().ControleVendasGeral
        Assert.True(lido.CarregaConfiguracoes(configuracao.IdConfiguracao))
        Assert.True(lido.ImprimirCupomPedidoInvertido)
    End Sub

    ''' <summary>frm_tef: the customer's and the store's receipts, the confirmation and the number of copies.</summary>
    <Fact>
    Public Sub Tef()
        Dim tef = configuracao.Tef
        Assert.True(tef.CarregaConfiguracao(configuracao.IdConfigCx))
        tef.ComprovanteClinete = True
        tef.ComprovanteLogista = True
        tef.SolicitarConfirmacao = True
        tef.ViasCliente = 1
        tef.ViasLojista = 2
        tef.GravaConfiguracao(configuracao.IdConfigCx)

        Dim lido = Nova().Tef
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfigCx))
        Assert.True(lido.ComprovanteClinete)
        Assert.True(lido.ComprovanteLogista)
        Assert.True(lido.SolicitarConfirmacao)
        Assert.Equal(1, lido.ViasCliente)
        Assert.Equal(2, lido.ViasLojista)
    End Sub

    ''' <summary>frm_impressora_caixa_boqueta: the second (boqueta) printer switched on.</summary>
    <Fact>
    Public Sub ImpressoraBoqueta()
        Dim impressora = configuracao.ImpressoraCaixaBoqueta
        Assert.True(impressora.CarregaConfiguracao(configuracao.IdConfigCx))
        impressora.ModeloCaixa = GwConfiguracoes.ModeloImpressora.BEMATECH_MP4000_TH
        impressora.ModeloBoqueta = GwConfiguracoes.ModeloImpressora.BEMATECH_MP4000_TH
        impressora.AtivarBoqueta = True
        impressora.ComunicacaoBoqueta = "SPOOL (WINDOWS)"
        impressora.GravaConfiguracao(configuracao.IdConfigCx)

        Dim lido = Nova().ImpressoraCaixaBoqueta
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfigCx))
        Assert.True(lido.AtivarBoqueta)
        Assert.Equal("SPOOL (WINDOWS)", lido.ComunicacaoBoqueta)
    End Sub

    ''' <summary>
    ''' frm_impressora_producao: a sector saved with the GENERICA model and its contingency and copy printers off (the screen's
    ''' save sets their empty models to -1) loads again with those models, as the screen's load shows them.
    ''' </summary>
    <Fact>
    Public Sub ImpressoraProducaoSemContingenciaNemCopia()
        Dim impressora = configuracao.ImpressoraProducao
        impressora.SetorImpressao = "COZINHA"
        impressora.ComunicacaoProducao = "SPOOL (WINDOWS)"
        impressora.ModeloProducao = CInt(ModeloImpressoraProducaoEnum.GENERICA)  ' the screen's item "GENERICA"
        impressora.ModeloContingencia = -1
        impressora.ModeloCopia = -1
        impressora.GravaImpressorasProducao(configuracao.IdConfiguracao)

        Dim lido = Nova().ImpressoraProducao
        Assert.True(lido.CarregaConfiguracoes("COZINHA"))
        Dim dll = AmbienteAposLicenca.NovaConfiguracaoDll()
        Assert.Equal("GENERICA", dll.ObterNomeModeloImpressora(True, lido.ModeloProducao, ""))
        Assert.Equal("", dll.ObterNomeModeloImpressora(True, lido.ModeloCopia, ""))
        Assert.Equal("", dll.ObterNomeModeloImpressora(True, lido.ModeloContingencia, ""))
    End Sub

    ''' <summary>frm_consulta_preco: the price-check terminal's display time.</summary>
    <Fact>
    Public Sub ConsultaPreco()
        Dim consulta = configuracao.ConsultaPreco
        Assert.True(consulta.CarregaConfiguracao(configuracao.IdConfigCx))
        consulta.TempoExibicao = 15
        consulta.Software = "GARÇOM WEB"
        consulta.GravaConfiguracao(configuracao.IdConfigCx)

        Dim lido = Nova().ConsultaPreco
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfigCx))
        Assert.Equal(15, lido.TempoExibicao)
        Assert.Equal("GARÇOM WEB", lido.Software)
    End Sub

    ''' <summary>
    ''' frm_controle_vendas_visualizacao_modulos: the panel's screen saved FULL (the screen's "FULL" item) comes back as the
    ''' combo's own text, and the panel (030) reads it as its full screen without border.
    ''' </summary>
    <Fact>
    Public Sub VisualizacaoModulosTelaDoPainel()
        For Each item In {"NORMAL", "FULL"}
            Dim modulos = Nova().ControleVendasVisualizacaoModulos
            Assert.True(modulos.CarregaConfiguracao(configuracao.IdConfigCx))
            modulos.AreaAtendimentoPainel = "LOJA"
            modulos.painelModulo = "BALCAO"
            modulos.PainelTela = IIf(item = "FULL", PainelTela.Full, PainelTela.NORMAL)  ' the screen's save
            modulos.GravaConfiguracao(configuracao.IdConfigCx)

            Dim lido = Nova().ControleVendasVisualizacaoModulos
            Assert.True(lido.CarregaConfiguracao(configuracao.IdConfigCx))
            Assert.Equal(item, lido.PainelTela.ToString)  ' the screen's load: cboPainelTela.Text
        Next
        Dim painel = AmbienteAposLicenca.NovaConfiguracaoDll()
        painel.ObterConfiguracao(0)
        Assert.Equal(PainelTela.PainelSemBorda, painel.Caixa.PainelTela)  ' 011's frm_gerenciador
    End Sub

    ''' <summary>frm_controle_vendas_balcao: the identification "SEM TELEFONE" comes back as that item.</summary>
    <Fact>
    Public Sub BalcaoIdentificacaoSemTelefone()
        Dim balcao = configuracao.ControleVendasBalcao
        Assert.True(balcao.CarregaConfiguracao(configuracao.IdConfiguracao))
        balcao.BalcaoIdentificacaoOpcao = "SEM TELEFONE"
        balcao.GravaConfiguracao(configuracao.IdConfiguracao)

        Dim dll = AmbienteAposLicenca.NovaConfiguracaoDll()
        dll.ObterConfiguracao(0)
        Assert.Equal(BalcaoIdentificacaoOpcao.semTelefone, dll.Geral.balcaoIdentificacaoOpcao)  ' the load's Case: "SEM TELEFONE"
    End Sub

    ''' <summary>frm_impressora_producao: LAYOUT3 and LAYOUT4, saved as the screen saves them, come back as the screen's items.</summary>
    <Fact>
    Public Sub ImpressoraProducaoLayout3()
        Dim dll = AmbienteAposLicenca.NovaConfiguracaoDll()
        dll.ObterConfiguracao(0)
        dll.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutComUnidade  ' the screen's Case "LAYOUT3"
        dll.GravaLayoutImpressaoPedido()

        Dim lido = AmbienteAposLicenca.NovaConfiguracaoDll()
        lido.ObterConfiguracao(0)
        Assert.Equal(2, CInt(lido.Geral.LayoutImpressaoPedido))  ' PreencheLayoutImpressaoPedido: Case 2, "LAYOUT3"

        lido.Geral.LayoutImpressaoPedido = ModeloImpressaoPedido.LayoutAlternativoComUnidade  ' "LAYOUT4": 030 saves its name
        lido.GravaLayoutImpressaoPedido()
        Dim quarto = AmbienteAposLicenca.NovaConfiguracaoDll()
        quarto.ObterConfiguracao(0)
        Assert.Equal("LAYOUT4", quarto.Geral.LayoutImpressaoPedido.ToString())  ' the screen's Case Else shows the name
    End Sub

    ''' <summary>
    ''' frm_balanca: the scale saved on (its save behind the licence read, with the screen's defaults), then switched off on the
    ''' screen and saved: the till's scale comes back off, as the screen's load reads it (chkBalanca from Balanca).
    ''' </summary>
    <Fact>
    Public Sub BalancaDesligadaNaTela()
        Dim balanca = configuracao.Balanca
        Assert.True(balanca.CarregaConfiguracao(configuracao.IdConfigCx, configuracao.IdConfiguracao))
        balanca.Balanca = True
        balanca.Modelo = "Toledo"
        balanca.PortaSerial = "1"
        balanca.Velocidade = 2400
        balanca.BalancaAutomatica = "BALANCA NORMAL"
        balanca.GravaConfiguracao(configuracao.IdConfigCx)
        Dim ligada = Nova().Balanca
        Assert.True(ligada.CarregaConfiguracao(configuracao.IdConfigCx, configuracao.IdConfiguracao))
        Assert.True(ligada.Balanca)

        Using tela = AmbienteAposLicenca.ConstroiAteALicenca(Of GwConfiguracoes.frm_balanca)(), mensagens As New RespondeMensagens(DialogResult.OK)
            CType(GetType(GwConfiguracoes.frm_balanca).GetField("licenca", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tela), GwLicenca.Gw.Licenca).
                Cliente.Add(AmbienteAposLicenca.DadosLicenca(AmbienteAposLicenca.Loja, AmbienteAposLicenca.NumeroCaixa))
            tela.chkBalanca.Checked = True  ' as the screen's load leaves it (behind its licence read)
            tela.chkBalanca.Checked = False  ' the user switches the scale off
            tela.GravaConfiguracao()
            Assert.Equal(1, mensagens.Textos.Count)
            Assert.Contains("Configuração Salva com Sucesso!", mensagens.Textos(0))
        End Using

        Dim lido = Nova().Balanca
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfigCx, configuracao.IdConfiguracao))
        Assert.False(lido.Balanca)
    End Sub

    ''' <summary>frm_delivery_bina: two caller-ID devices on COM3 and COM4 are both kept and listed by their ports.</summary>
    <Fact>
    Public Sub BinaPorPorta()
        ambiente.LimpaLoja(AmbienteAposLicenca.Loja, "gw_config_bina")
        For Each porta In {"COM3", "COM4"}
            Dim bina = Nova().DeliveryBina
            bina.PortaBina = porta
            bina.GravaBina()
        Next
        Dim portas = Nova().DeliveryBina.CarregaListagemBina().Rows.Cast(Of DataRow).Select(Function(r) r("porta").ToString & " " & r("modelo").ToString)
        Assert.Equal({"COM3 IDENTECH IC-BOX", "COM4 IDENTECH IC-BOX"}, portas.ToArray())
    End Sub

    ''' <summary>
    ''' 020's product save reads the licence file before it writes anything (its refusal first). The row it makes, its INSERT of
    ''' code and store, then the description, price, time and flags of its UPDATE (which never writes montagem), is found by the sale screens'
    ''' lookup on cls_produtos as made behind its licence read, and reads as no burger assembly.
    ''' </summary>
    <Fact>
    Public Sub ProdutoDoCadastroEncontradoNaVenda()
        Dim cadastro = ProdutosAposLicenca()
        cadastro.CodigoOperadorLogado = 7
        cadastro.NomeOperadorLogado = "OPERADOR CONFIGURACAO"
        cadastro.DadosGerais.CodigoProduto = 6601
        cadastro.DadosGerais.DescricaoProduto = "X SALADA"
        ambiente.LimpaLoja(AmbienteAposLicenca.Loja, "gw_produto")
        Assert.StartsWith(AmbienteAposLicenca.SemLicenca, Assert.ThrowsAny(Of Exception)(Function() cadastro.GravarProduto()).Message)

        ambiente.Consulta("INSERT INTO gw_produto(codigo,idloja) VALUES(@p0,@p1)", 6601, AmbienteAposLicenca.Loja)
        ambiente.Consulta("UPDATE gw_produto SET descricao=@p2, valor_venda=@p3, datahora=NOW(), tempo='0', pizza='0', loja_virtual='0', dias_vencimento='0', excluido=0 " &
                          "WHERE codigo=@p0 AND idloja=@p1", 6601, AmbienteAposLicenca.Loja, "X SALADA", 18.5D)
        Dim venda = ProdutosAposLicenca()
        venda.DadosGerais.CodigoProduto = 6601
        Assert.True(venda.PesquisaProdutoVendaPeloCodigoProdutoAsyncronica().GetAwaiter().GetResult())
        Assert.Equal("X SALADA", venda.DadosGerais.DescricaoProduto)
        Assert.False(venda.DadosGerais.Hamburguer)
    End Sub

    ''' <summary>cls_produtos as its constructor leaves it after a valid licence file (the store's happy hour).</summary>
    Private Shared Function ProdutosAposLicenca() As GwCadastro.cls_produtos
        Dim produtos = AmbienteAposLicenca.ConstroiAteALicenca(Of GwCadastro.cls_produtos)()
        For Each obj In {produtos, produtos.GrupoSubgrupo, produtos.UnidadeCadastro}
            AmbienteAposLicenca.LicencaDe(obj).Cliente.Add(AmbienteAposLicenca.DadosLicenca(AmbienteAposLicenca.Loja, AmbienteAposLicenca.NumeroCaixa))
        Next
        produtos.HappyHour = New GwCadastro.cls_happy_hour(AmbienteAposLicenca.Loja)
        produtos.IdLoja = AmbienteAposLicenca.Loja
        Return produtos
    End Function
End Class
