Imports Xunit

''' <summary>The working folder of AmbienteConfiguracoes with the database: Gwconfig.ini pointing at it and the schema made by 043.</summary>
Public NotInheritable Class AmbienteConfiguracoesBanco
    Inherits Ambiente

    Public Sub New()
        MyBase.New("GwConfiguracoes.Tests")
    End Sub
End Class

''' <summary>
''' Settings that 047's screens save and load through the module's objects, as after the first form's licence check (the
''' module's DadosEmpresa holding the store and till): the e-commerce opening hours and a till's SAT settings. Store 9471.
''' </summary>
Public Class ConfiguracoesGravadasTests
    Implements IClassFixture(Of AmbienteConfiguracoesBanco)

    Private Const Loja As Integer = 9471
    Private Const Caixa As Integer = 2
    Private ReadOnly ambiente As AmbienteConfiguracoesBanco

    Public Sub New(a As AmbienteConfiguracoesBanco)
        ambiente = a
        ambiente.LimpaLoja(Loja, "gw_mobile_empresas_config", "gw_config_cx")
        Dim modulo = GetType(GwConfiguracoes.cls_utilitarios).Assembly.GetType("GwConfiguracoes.mdl_formulario", True)
        Dim empresa = CType(modulo.GetField("DadosEmpresa").GetValue(Nothing), GwConfiguracoes.Empresa.cls_empresa)
        empresa.IdLoja = Loja
        empresa.NumeroCaixa = Caixa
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
        Assert.Equal(Loja, CInt(lida.Idloja))
    End Sub

    ''' <summary>
    ''' A till whose SAT homologation was never saved (its row as the configuration creates it): the SAT screen saves its SAT
    ''' settings (GravarSat) and loads them back (CarregaCamposSat).
    ''' </summary>
    <Fact>
    Public Sub SatGravadoVoltaNaCargaSemHomologacaoGravada()
        Dim configuracao As New MireVel.Configuracao.Funcoes
        configuracao.VerificaConfiguracaoCxCadastrada(Loja, Caixa)
        Dim id = CInt(ambiente.Consulta("SELECT id FROM gw_config_cx WHERE idloja=@p0 AND numero_caixa=@p1", Loja, Caixa).Rows(0)(0))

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
