Imports GwConfiguracoes
Imports Xunit

''' <summary>
''' Settings that the configuration screens save and read back through their own layer (cls_configuracao's classes and
''' MireVel's settings), behind the licence check (AmbienteAposLicenca): what a screen's save sets comes back as the
''' screen reads it. The screens themselves read the licence file when they load and save.
''' </summary>
Public Class ConfiguracoesGravadasTests
    Implements IClassFixture(Of AmbienteAposLicenca)

    Private ReadOnly ambiente As AmbienteAposLicenca

    Public Sub New(a As AmbienteAposLicenca)
        ambiente = a
        ' The pt-BR separators of the machines the code runs on, on the thread that runs the test.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        ambiente.LimpaLoja(AmbienteAposLicenca.Loja, "gw_mobile_empresas_config", "gw_config_cx")
    End Sub

    ''' <summary>
    ''' A micro terminal as frm_microterminais.GravaConfiguracao saves it (cls_microterminais.GravaConfiguracao, then GravaIp
    ''' with the PC's address and protocol): CarregaConfiguracao, which fills the screen when the terminal's number is chosen,
    ''' gives back its price-check lines and display time, and the settings (ObterConfiguracao, as CarregaDadosPadrao reads
    ''' them) the protocol.
    ''' </summary>
    <Fact>
    Public Sub Microterminal_ReleituraDevolveLinhasTempoEProtocolo()
        Dim microterminais = AmbienteAposLicenca.NovaConfiguracao().Microterminais
        microterminais.MtProtocolo = GwEnum.Enuns.MicroTerminalProtocolo.VT100
        microterminais.ModeloTerminal = "GERTEC TC506"
        microterminais.NumeroTerminal = 4
        microterminais.Modulo = "CONSULTA"
        microterminais.EnderecoIp = "150"
        microterminais.ModeloBalanca = ""
        microterminais.ConsultaTempoExibir = 8
        microterminais.ConsultaLinha1 = "CONSULTE O PREÇO"
        microterminais.ConsultaLinha2 = "PASSE O PRODUTO"
        microterminais.GravaConfiguracao()
        microterminais.MtIp = "127.0.0.1"
        microterminais.GravaIp(9501)

        Dim releitura = AmbienteAposLicenca.NovaConfiguracao().Microterminais
        Assert.True(releitura.CarregaConfiguracao(4))
        Assert.Equal("CONSULTE O PRECO", releitura.ConsultaLinha1)
        Assert.Equal("PASSE O PRODUTO", releitura.ConsultaLinha2)
        Assert.Equal(8, releitura.ConsultaTempoExibir)
        Dim configuracao = AmbienteAposLicenca.NovaConfiguracaoDll()
        configuracao.ObterConfiguracao(0)
        Assert.Equal(GwEnum.Enuns.MicroTerminalProtocolo.VT100, configuracao.Caixa.MicroTerminalProtocolo)
        Assert.Equal("127.0.0.1", configuracao.Caixa.MicroTerminalIp)
    End Sub

    ''' <summary>
    ''' Two commission sectors as frm_controle_vendas_geral.SalvaComissaoGrid saves them (its grid's "SIM" saved as 1):
    ''' CarregaGridListagem, which fills the screen's grid, lists the waiter sector as "SIM" and the other as "NÃO".
    ''' </summary>
    <Fact>
    Public Sub ComissaoPorSetor_SetorGarcomVoltaMarcado()
        Dim geral = AmbienteAposLicenca.NovaConfiguracao().ControleVendasGeral
        For Each setor In {("GARCOM", 60.0, "SIM"), ("COZINHA", 40.0, "NÃO")}
            geral.DescricaoComissionamento = setor.Item1
            geral.ValorComissao = setor.Item2
            geral.SetorBelnonex = IIf(setor.Item3 = "SIM", 1, 0)
            geral.GravaComissao()
        Next

        Dim listagem = geral.CarregaGridListagem().Rows.Cast(Of DataRow).ToDictionary(Function(r) r("descricao").ToString, Function(r) r("setor_belnonex").ToString)
        Assert.Equal("SIM", listagem("GARCOM"))
        Assert.Equal("NÃO", listagem("COZINHA"))
    End Sub

    ''' <summary>A commission sector of 2,5% (txtValorComissao takes a comma) saved by SalvaComissaoGrid lists as 2.5.</summary>
    <Fact>
    Public Sub ComissaoComCasaDecimalVoltaNaListagem()
        Dim geral = AmbienteAposLicenca.NovaConfiguracao().ControleVendasGeral
        geral.DescricaoComissionamento = "BAR"
        geral.ValorComissao = CDbl("2,5")
        geral.SetorBelnonex = 0
        geral.GravaComissao()

        Dim listagem = geral.CarregaGridListagem().Rows.Cast(Of DataRow).ToDictionary(Function(r) r("descricao").ToString, Function(r) CDec(r("valor")))
        Assert.Equal(2.5D, listagem("BAR"))
    End Sub

    ''' <summary>
    ''' frm_controle_vendas_geral's save of a change tolerance and a service value with cents (txtValorTroco "2,50" and
    ''' txtValorServico "10,5" on the pt-BR machine): CarregaConfiguracoes, which fills those fields again, gives them back.
    ''' </summary>
    <Fact>
    Public Sub TrocoEServicoComCentavosVoltamNaCarga()
        Dim configuracao = AmbienteAposLicenca.NovaConfiguracao()
        configuracao.ObtemIdConfiguracao()
        Dim geral = configuracao.ControleVendasGeral
        Assert.True(geral.CarregaConfiguracoes(configuracao.IdConfiguracao))
        geral.ValorAceitavelTroco = 2.5
        geral.ValorServico = 10.5
        geral.GravaConfiguracao(configuracao.IdConfiguracao)

        Dim lido = AmbienteAposLicenca.NovaConfiguracao().ControleVendasGeral
        Assert.True(lido.CarregaConfiguracoes(configuracao.IdConfiguracao))
        Assert.Equal(2.5, lido.ValorAceitavelTroco)
        Assert.Equal(10.5, lido.ValorServico)
    End Sub

    ''' <summary>frm_controle_vendas_mesa_cartao's consumption minimum with cents (CDbl of txtLimiteConsumo "25,50") loads back.</summary>
    <Fact>
    Public Sub LimiteConsumoComCentavosVoltaNaCarga()
        Dim configuracao = AmbienteAposLicenca.NovaConfiguracao()
        configuracao.ObtemIdConfiguracao()
        configuracao.ObtemIdConfigCx()
        Dim cartao = configuracao.ControleVendasMesaCartao
        Assert.True(cartao.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx))
        cartao.LimiteConsumo = CDbl("25,50")
        cartao.GravaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx)

        Dim lido = AmbienteAposLicenca.NovaConfiguracao().ControleVendasMesaCartao
        Assert.True(lido.CarregaConfiguracao(configuracao.IdConfiguracao, configuracao.IdConfigCx))
        Assert.Equal(25.5, lido.LimiteConsumo)
    End Sub

    ''' <summary>The e-commerce screen's week (frm_delivery_ecommerce saves and loads it through cls_configuracao_delivery_ecommerce).</summary>
    <Fact>
    Public Sub HorarioDoEcommerceGravadoVoltaNaCarga()
        Dim semana As New GwConfiguracoes.cls_configuracao_delivery_ecommerce With {
            .Segunda = True, .SegAbertura = New TimeSpan(11, 0, 0), .SegFechamento = New TimeSpan(23, 30, 0),
            .SegIntervalo = True, .SegIntervaloAbertura = New TimeSpan(15, 0, 0), .SegIntervaloFechamento = New TimeSpan(18, 0, 0),
            .Sabado = True, .SabAbertura = New TimeSpan(10, 0, 0), .SabFechamento = New TimeSpan(2, 0, 0)}
        semana.Gravar()

        Dim lida As New GwConfiguracoes.cls_configuracao_delivery_ecommerce
        Assert.True(lida.CarregarConfiguracao())
        Assert.True(lida.Segunda)
        Assert.False(lida.Domingo)
        Assert.Equal(New TimeSpan(11, 0, 0), lida.SegAbertura)
        Assert.Equal(New TimeSpan(23, 30, 0), lida.SegFechamento)
        Assert.True(lida.SegIntervalo)
        Assert.Equal(New TimeSpan(15, 0, 0), lida.SegIntervaloAbertura)
        Assert.Equal(New TimeSpan(18, 0, 0), lida.SegIntervaloFechamento)
        Assert.True(lida.Sabado)
        Assert.Equal(New TimeSpan(2, 0, 0), lida.SabFechamento)
        Assert.Equal(TimeSpan.Zero, lida.DomAbertura)
        Assert.Equal(AmbienteAposLicenca.Loja, CInt(lida.Idloja))
    End Sub

    ''' <summary>
    ''' A till whose SAT homologation was never saved (its row as the configuration creates it): the SAT screen saves its SAT
    ''' settings (GravarSat) and loads them back (CarregaCamposSat).
    ''' </summary>
    <Fact>
    Public Sub SatGravadoVoltaNaCargaSemHomologacaoGravada()
        Dim configuracao As New MireVel.Configuracao.Funcoes
        configuracao.VerificaConfiguracaoCxCadastrada(AmbienteAposLicenca.Loja, AmbienteAposLicenca.NumeroCaixa)
        Dim id = CInt(ambiente.Consulta("SELECT id FROM gw_config_cx WHERE idloja=@p0 AND numero_caixa=@p1", AmbienteAposLicenca.Loja, AmbienteAposLicenca.NumeroCaixa).Rows(0)(0))

        Dim sat As New GwConfiguracoes.cls_fiscal_nfce_nfe With {
            .HabilitarSat = True, .Fabricante = "TANCA", .Modelo = "TS-1000", .CodigoAtivacao = "12345678", .CodigoVinculacao = "ASSINATURA", .LimitePc = 3}
        sat.GravarSat(id)

        Dim lido As New GwConfiguracoes.cls_fiscal_nfce_nfe
        Assert.True(lido.CarregaCamposSat(id))
        Assert.True(lido.HabilitarSat)
        Assert.Equal("TANCA", lido.Fabricante)
        Assert.Equal("TS-1000", lido.Modelo)
        Assert.Equal("12345678", lido.CodigoAtivacao)
        Assert.Equal(3, lido.LimitePc)
        Assert.False(lido.HabilitaSatHomologa)
    End Sub
End Class
