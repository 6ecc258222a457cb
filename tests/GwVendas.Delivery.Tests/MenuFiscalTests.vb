Imports Xunit
Imports GwVendas
Imports MireVel
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>The fiscal menu (frm_menu_fiscal): the options of the till's emitter, NFC-e status and voids, SAT status, ECF reports.</summary>
Public Class MenuFiscalTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a)
    End Sub

    ''' <summary>The menu as btnMenuFiscal opens it (NovoFormLoad on Shown) for the till's emitter.</summary>
    Private Function Menu(emissor As ModeloEmissor, Optional semGerenciador As Boolean = True) As frm_menu_fiscal
        mdl_formularios.configuracao.Caixa.EmissorAtivo = emissor
        mdl_formularios.configuracao.Caixa.NaoUsarGerenciadorSat = semGerenciador
        Dim form As New frm_menu_fiscal
        mdl_formularios.form_menu_fiscal = form
        Chama(form, "NovoFormLoad")
        Return form
    End Function

    Private Const SemLicenca As String = "Arquivo de licença não foi encontrado!"

    ''' <summary>Each emitter gets its own options: ECF readings and reduction, NFC-e status and voids, SAT status.</summary>
    <Theory>
    <InlineData(ModeloEmissor.ECF, True, False, False)>
    <InlineData(ModeloEmissor.NFCE, False, True, False)>
    <InlineData(ModeloEmissor.SAT, False, False, True)>
    <InlineData(ModeloEmissor.INDEFINIDO, False, False, False)>
    Public Sub OpcoesDoEmissor_SoAsDoModelo(emissor As ModeloEmissor, ecf As Boolean, nfce As Boolean, sat As Boolean)
        Using form = Menu(emissor)
            Dim visivel = Function(item As DevExpress.XtraLayout.BaseLayoutItem) item.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Assert.Equal(ecf, visivel(form.lciBtnLX))
            Assert.Equal(ecf, visivel(form.lciBtnReducaoZ))
            Assert.Equal(nfce, visivel(form.lciBtnStatusNFCe))
            Assert.Equal(nfce, visivel(form.lciBtnInutilizarNFCenew))
            Assert.Equal(sat, visivel(form.lciSatAtivo))
        End Using
    End Sub

    ''' <summary>
    ''' Reduction Z on an ECF till: two confirmations, then the ECF part of the fiscal engine re-reads the licence file to
    ''' activate the ECF and the menu shows its refusal (the reduction is not reported done).
    ''' </summary>
    <Fact>
    Public Sub ReducaoZ_DuasConfirmacoesEParaNaLicenca()
        Using form = Menu(ModeloEmissor.ECF)
            mensagens.Textos.Clear()
            Clica(form, "btnReducaoZnew_Click")
        End Using
        Assert.Equal(3, mensagens.Textos.Count)
        Assert.Contains("Você deseja realmente emitir a redução Z", mensagens.Textos(0))
        Assert.Contains("Ultimo questionamento", mensagens.Textos(1))
        Assert.Contains(SemLicenca, mensagens.Textos(2))
    End Sub

    ''' <summary>An NFC-e void needs the series, then a start not above the end.</summary>
    <Fact>
    Public Sub InutilizacaoNfce_ValidaSerieEIntervalo()
        Using form = Menu(ModeloEmissor.NFCE)
            mensagens.Textos.Clear()
            Clica(form, "btnInutilizarNFCe_Click")
            form.txtSerie.txt.Text = "1"
            form.txtInicial.txt.Text = "20"
            form.txtFinal.txt.Text = "10"
            Clica(form, "btnInutilizarNFCe_Click")
        End Using
        Assert.Equal(2, mensagens.Textos.Count)
        Assert.Contains("Necessário informar a série do documento!", mensagens.Textos(0))
        Assert.Contains("Numero inicial superior ao numero final!", mensagens.Textos(1))
    End Sub

    ''' <summary>NFC-e service status and SAT status: the fiscal engine re-reads the licence file and the menu shows its refusal.</summary>
    <Theory>
    <InlineData(ModeloEmissor.NFCE, "btnStatusNFCenew_Click")>
    <InlineData(ModeloEmissor.SAT, "btnSatAtivoNew_Click")>
    <InlineData(ModeloEmissor.SAT, "btnSatStatusNew_Click")>
    Public Sub StatusFiscal_ParaNaLicenca(emissor As ModeloEmissor, botao As String)
        Using form = Menu(emissor)
            mensagens.Textos.Clear()
            Clica(form, botao)
            Assert.True(form.Enabled)
        End Using
        Assert.Single(mensagens.Textos)
        Assert.Contains(SemLicenca, mensagens.Textos(0))
    End Sub
End Class
