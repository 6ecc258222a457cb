Imports GwVendas
Imports Xunit

''' <summary>
''' Group and ungroup tables/cards (frm_agrupar_mesa_cartao, frm_desagrupar_mesa_cartao), move a seat position
''' (frm_transferencia_posicao_mesa), the floor plan's configuration (frm_configuracao_mapa_mesa_cartao), a card's
''' consumption (frm_consulta_consumo_cartao) and the counter waiting list (frm_controle_espera). Their engine calls
''' (MesaVerificaMesaCartaoFechada, MesaMapaGravar, PesquisaConsumoCartao, GravaBalcaoEspera ...) read the licence file
''' again: on this PC each stops with the code's own message and writes nothing; the screens' own rules come first.
''' </summary>
Public Class MesasTests
    Inherits TestesMesas

    Private Shared Function Licenca(mensagens As RespondeMensagens) As Boolean
        Return mensagens.Disse(SemLicenca)
    End Function

    ''' <summary>Runs one of the screen's own methods with every message box answered; returns what they said.</summary>
    Private Shared Function Responde(acao As Action) As RespondeMensagens
        Dim mensagens As New RespondeMensagens()
        Using mensagens
            acao()
        End Using
        Return mensagens
    End Function

    <Fact>
    Public Sub AgruparMesa_ReleALicencaENaoEntraNaLista()
        Using tela As New frm_agrupar_mesa_cartao()
            Texto(tela, "gwtxtMesaSalao").Text = "21"
            Assert.True(Licenca(Responde(Sub() AmbienteMesas.Chama(tela, "AdicionarCartaoNaLista"))))
            Assert.Equal(0, Teclas.Campo(Of DataTable)(tela, "dtDadosLista").Rows.Count)
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_cartaoagrupado WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub AgruparSemAdicionarALista_Recusa()
        Using tela As New frm_agrupar_mesa_cartao()
            Texto(tela, "gwtxtMesaSalao").Text = "21"
            Assert.True(Responde(Sub() AmbienteMesas.Chama(tela, "AgruparCartaoMesa")).Disse("Adicione a Mesa/Cartão a lista!"))
        End Using
    End Sub

    ''' <summary>Types a card on the ungroup screen and adds it to the list; returns what the screen said and its list's size.</summary>
    Private Shared Function Desagrupa(cartao As String, ByRef naLista As Integer) As RespondeMensagens
        Using tela As New frm_desagrupar_mesa_cartao()
            Texto(tela, "gwTxtMesaCartao").Text = cartao
            Dim mensagens = Responde(Sub() tela.AdicionaCartoesNaLista())
            naLista = Teclas.Campo(Of DataTable)(tela, "dtListaCartoes").Rows.Count
            Return mensagens
        End Using
    End Function

    <Fact>
    Public Sub DesagruparCartaoZero_Recusa()
        Assert.True(Desagrupa("0", 0).Disse("O número da mesa ou cartão não pode ser 0!"))
    End Sub

    <Fact>
    Public Sub DesagruparCartaoNaoAgrupado_Avisa()
        Dim naLista = -1
        Assert.True(Desagrupa("41", naLista).Disse("Cartão não agrupado!"))
        Assert.Equal(0, naLista)
    End Sub

    ''' <summary>Moves seat 2 of table 5 to the table destino; returns what the screen said (TransferePosicao is False each time).</summary>
    Private Shared Function TransferePosicao(destino As String) As RespondeMensagens
        Using tela As New frm_transferencia_posicao_mesa()
            tela.NovaTransferencia()
            Teclas.Campo(Of Control)(tela, "txtMesa").Text = "5"
            Teclas.Campo(Of Control)(tela, "txtPosicao").Text = "2"
            Teclas.Campo(Of Control)(tela, "txtDestino").Text = destino
            Return Responde(Sub() Assert.False(tela.TransferePosicao()))
        End Using
    End Function

    <Fact>
    Public Sub TransferirPosicao_ReleALicenca()
        Assert.True(Licenca(TransferePosicao("6")))
    End Sub

    <Fact>
    Public Sub TransferirPosicaoParaAMesmaMesa_Recusa()
        Assert.True(TransferePosicao("5").Disse("Mesa de origem e destino não podem ser iguais!"))
    End Sub

    ''' <summary>Saves the floor plan for the range inicio..final; returns what the screen said.</summary>
    Private Shared Function GravaMapa(inicio As String, final As String) As RespondeMensagens
        Using tela As New frm_configuracao_mapa_mesa_cartao()
            Texto(tela, "gwTxtInicio").Text = inicio
            Texto(tela, "gwTxtFinal").Text = final
            Return Responde(Sub() tela.GravaMapa())
        End Using
    End Function

    <Fact>
    Public Sub ConfigurarMapa_ReleALicencaENaoGrava()
        Assert.True(Licenca(GravaMapa("1", "30")))
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_vendas_mapa WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub ConfigurarMapa_InicioAcimaDoFinal_Recusa()
        Assert.True(GravaMapa("40", "30").Disse("Inicio superior ao final!"))
    End Sub

    ''' <summary>Looks a card's consumption up by criterio; returns what the screen said.</summary>
    Private Shared Function PesquisaCartao(criterio As String) As RespondeMensagens
        Using tela As New frm_consulta_consumo_cartao()
            Texto(tela, "gwTxtCriterio").Text = criterio
            Return Responde(Sub() tela.PesquisaCartao())
        End Using
    End Function

    <Fact>
    Public Sub ConsultarConsumo_ReleALicenca()
        Assert.True(Licenca(PesquisaCartao("120")))
    End Sub

    <Fact>
    Public Sub ConsultarConsumoSemCriterio_Recusa()
        Assert.True(PesquisaCartao("").Disse("Necessário informar o critério da pesquisa!"))
    End Sub

    ''' <summary>Order 7's waiting-list screen with the title typed, running gravacao on it; returns what the screen said.</summary>
    Private Function Espera(titulo As String, gravacao As Action(Of frm_controle_espera)) As RespondeMensagens
        ambiente.VendasFuncoes.LancamentoDados.NumeroPedido = 7
        Using tela As New frm_controle_espera()
            Texto(tela, "txtTituloNew").Text = titulo
            Return Responde(Sub() gravacao(tela))
        End Using
    End Function

    <Fact>
    Public Sub EsperaDoBalcao_ReleALicenca()
        Assert.True(Licenca(Espera("MESA DO FUNDO", Sub(tela) tela.GravacaoGeral())))
    End Sub

    <Fact>
    Public Sub EsperaDoBalcaoSemTitulo_Recusa()
        Assert.True(Espera(" ", Sub(tela) tela.GravaEspera()).Disse("Necessário informar o título da espera"))
    End Sub
End Class
