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
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteMesas()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    Private Shared Function Licenca(mensagens As RespondeMensagens) As Boolean
        Return mensagens.Textos.Any(Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
    End Function

    <Fact>
    Public Sub AgruparMesa_ReleALicencaENaoEntraNaLista()
        Using tela As New frm_agrupar_mesa_cartao()
            Texto(tela, "gwtxtMesaSalao").Text = "21"
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "AdicionarCartaoNaLista")
                Assert.True(Licenca(mensagens))
            End Using
            Assert.Equal(0, Teclas.Campo(Of DataTable)(tela, "dtDadosLista").Rows.Count)
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_cartaoagrupado WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub AgruparSemAdicionarALista_Recusa()
        Using tela As New frm_agrupar_mesa_cartao()
            Texto(tela, "gwtxtMesaSalao").Text = "21"
            Using mensagens As New RespondeMensagens()
                AmbienteMesas.Chama(tela, "AgruparCartaoMesa")
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Adicione a Mesa/Cartão a lista!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DesagruparCartaoZero_Recusa()
        Using tela As New frm_desagrupar_mesa_cartao()
            Texto(tela, "gwTxtMesaCartao").Text = "0"
            Using mensagens As New RespondeMensagens()
                tela.AdicionaCartoesNaLista()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("O número da mesa ou cartão não pode ser 0!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DesagruparCartaoNaoAgrupado_Avisa()
        Using tela As New frm_desagrupar_mesa_cartao()
            Texto(tela, "gwTxtMesaCartao").Text = "41"
            Using mensagens As New RespondeMensagens()
                tela.AdicionaCartoesNaLista()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Cartão não agrupado!"))
            End Using
            Assert.Equal(0, Teclas.Campo(Of DataTable)(tela, "dtListaCartoes").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TransferirPosicao_ReleALicenca()
        Using tela As New frm_transferencia_posicao_mesa()
            tela.NovaTransferencia()
            Teclas.Campo(Of Control)(tela, "txtMesa").Text = "5"
            Teclas.Campo(Of Control)(tela, "txtPosicao").Text = "2"
            Teclas.Campo(Of Control)(tela, "txtDestino").Text = "6"
            Using mensagens As New RespondeMensagens()
                Assert.False(tela.TransferePosicao())
                Assert.True(Licenca(mensagens))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TransferirPosicaoParaAMesmaMesa_Recusa()
        Using tela As New frm_transferencia_posicao_mesa()
            tela.NovaTransferencia()
            Teclas.Campo(Of Control)(tela, "txtMesa").Text = "5"
            Teclas.Campo(Of Control)(tela, "txtPosicao").Text = "2"
            Teclas.Campo(Of Control)(tela, "txtDestino").Text = "5"
            Using mensagens As New RespondeMensagens()
                Assert.False(tela.TransferePosicao())
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Mesa de origem e destino não podem ser iguais!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurarMapa_ReleALicencaENaoGrava()
        Using tela As New frm_configuracao_mapa_mesa_cartao()
            Texto(tela, "gwTxtInicio").Text = "1"
            Texto(tela, "gwTxtFinal").Text = "30"
            Using mensagens As New RespondeMensagens()
                tela.GravaMapa()
                Assert.True(Licenca(mensagens))
            End Using
        End Using
        Assert.Equal(0, ambiente.Consulta("SELECT id FROM gw_vendas_mapa WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub ConfigurarMapa_InicioAcimaDoFinal_Recusa()
        Using tela As New frm_configuracao_mapa_mesa_cartao()
            Texto(tela, "gwTxtInicio").Text = "40"
            Texto(tela, "gwTxtFinal").Text = "30"
            Using mensagens As New RespondeMensagens()
                tela.GravaMapa()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Inicio superior ao final!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConsultarConsumo_ReleALicenca()
        Using tela As New frm_consulta_consumo_cartao()
            Texto(tela, "gwTxtCriterio").Text = "120"
            Using mensagens As New RespondeMensagens()
                tela.PesquisaCartao()
                Assert.True(Licenca(mensagens))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ConsultarConsumoSemCriterio_Recusa()
        Using tela As New frm_consulta_consumo_cartao()
            Texto(tela, "gwTxtCriterio").Text = ""
            Using mensagens As New RespondeMensagens()
                tela.PesquisaCartao()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o critério da pesquisa!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EsperaDoBalcao_ReleALicenca()
        ambiente.VendasFuncoes.LancamentoDados.NumeroPedido = 7
        Using tela As New frm_controle_espera()
            Texto(tela, "txtTituloNew").Text = "MESA DO FUNDO"
            Using mensagens As New RespondeMensagens()
                tela.GravacaoGeral()
                Assert.True(Licenca(mensagens))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EsperaDoBalcaoSemTitulo_Recusa()
        ambiente.VendasFuncoes.LancamentoDados.NumeroPedido = 7
        Using tela As New frm_controle_espera()
            Texto(tela, "txtTituloNew").Text = " "
            Using mensagens As New RespondeMensagens()
                tela.GravaEspera()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o título da espera"))
            End Using
        End Using
    End Sub
End Class
