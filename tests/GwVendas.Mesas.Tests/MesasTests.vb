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

    ''' <summary>
    ''' The group as the screen's grouping writes it behind its licence reads: a number from gw_cartaonumero
    ''' (MesaAgrupaGeraNumeroAgrupamento), then each card's row under it (MesaAgrupaCartaoMesa).
    ''' </summary>
    Private Sub Agrupa(cartoes As IEnumerable(Of Integer))
        Dim numero = ambiente.Consulta("INSERT INTO gw_cartaonumero(numero_caixa) VALUES(@p0); SELECT LAST_INSERT_ID()", AmbienteMesas.NumeroCaixa).Rows(0)(0)
        For Each cartao In cartoes
            ambiente.Consulta("INSERT INTO gw_cartaoagrupado(numero,cartao,datahora,codigo_operador,nome_operador,idloja) VALUES(@p0,@p1,NOW(),@p2,'ANA SOUZA',@p3)",
                              numero, cartao, AmbienteMesas.Operador, AmbienteMesas.Loja)
        Next
    End Sub

    Private Function Agrupados() As Integer()
        Return ambiente.Consulta("SELECT cartao FROM gw_cartaoagrupado WHERE idloja=@p0 ORDER BY cartao", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Cards 30 and 31 added to the group screen's list and grouped: each addition stops at its closed-card check's licence
    ''' read, the grouping at its group number's; behind each, the screen's next steps on the same data: the card's answer
    ''' (MesaListarCartao) split on commas into the list, then the group's rows. Card 30 is then refused as already grouped, and
    ''' its receipt, behind the load's lock check, sums both cards' open orders (8,50 and 17,00; the store charges no service).
    ''' </summary>
    <Fact>
    Public Sub AgruparMesa_ReleALicencaEAgrupaAtrasDela()
        Using tela As New frm_agrupar_mesa_cartao()
            tela.NovoFormaLoad()
            Dim lista = Teclas.Campo(Of DataTable)(tela, "dtDadosLista")
            For Each cartao In {"30", "31"}
                Texto(tela, "gwtxtMesaSalao").Text = cartao
                Assert.True(Licenca(Responde(Sub() AmbienteMesas.Chama(tela, "AdicionarCartaoNaLista"))))
                For Each numero In Split(ambiente.VendasFuncoes.MesaMontaSqlMesaCartao(TorvaBex.opcaoMontagemSqlEnum.MesaListarCartao, False, True, True, "", 0), ",")
                    lista.Rows.Add(numero)
                Next
            Next
            Assert.Equal({30, 31}, lista.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("mesa"))).ToArray())
            Assert.True(Licenca(Responde(Sub() AmbienteMesas.Chama(tela, "AgruparCartaoMesa"))))
            Assert.Empty(Agrupados())
            Agrupa(lista.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("mesa"))))
        End Using
        Assert.Equal({30, 31}, Agrupados())
        Using tela As New frm_agrupar_mesa_cartao()
            tela.NovoFormaLoad()
            Texto(tela, "gwtxtMesaSalao").Text = "30"
            Assert.True(Responde(Sub() AmbienteMesas.Chama(tela, "AdicionarCartaoNaLista")).Disse("Mesa\Cartão já agrupado!"))
            Assert.Equal(0, Teclas.Campo(Of DataTable)(tela, "dtDadosLista").Rows.Count)
        End Using
        ambiente.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,mesa,modulo,pedido_finalizado,baixa,excluido,datahora_pedido,codigo_produto,descricao_produto,quantidade,valor_unitario,subtotal,total,total_com_servico) " &
                          "VALUES(@p0,@p1,4501,30,'CARTAO',1,0,0,NOW(),@p2,'SUCO DE LARANJA',1,8.5,8.5,8.5,8.5),(@p0,@p1,4502,31,'CARTAO',1,0,0,NOW(),@p2,'SUCO DE LARANJA',2,8.5,17,17,17)",
                          AmbienteMesas.Loja, AmbienteMesas.NumeroCaixa, AmbienteMesas.Produto)
        ambiente.VendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao
        ambiente.VendasFuncoes.LancamentoDados.MesaCartao = 30
        Using recebimento As New frm_recebimento_venda
            Assert.True(Licenca(Responde(Sub() recebimento.NovoFormLoad())))
            recebimento.CarregaValoresVendas()
            Assert.Equal({"25,50", "0,00", "25,50"}, {recebimento.lblSubTotal.Text, recebimento.lblServico.Text, recebimento.lblTotal.Text})
        End Using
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

    ''' <summary>
    ''' Card 30 grouped with 31: the ungroup screen lists both (locking them reads the licence file); the ungrouping stops at its
    ''' licence read, and behind it each card of the first listed card's group leaves it (MesaAgrupaExcluir); card 30, no longer
    ''' grouped, gets "Cartão não agrupado!".
    ''' </summary>
    <Fact>
    Public Sub Desagrupar_ListaOGrupoEDesfazAtrasDaLicenca()
        Agrupa({30, 31})
        Using tela As New frm_desagrupar_mesa_cartao()
            tela.NovoFormLoad()
            Dim lista = Teclas.Campo(Of DataTable)(tela, "dtListaCartoes")
            Texto(tela, "gwTxtMesaCartao").Text = "30"
            Assert.True(Licenca(Responde(Sub() tela.AdicionaCartoesNaLista())))
            Assert.Equal({30, 31}, lista.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("mesa"))).OrderBy(Function(c) c).ToArray())
            Assert.True(Licenca(Responde(Sub() tela.DesagruparCartoes())))
            Assert.Equal({30, 31}, Agrupados())
            For Each linha As DataRow In ambiente.Consulta("SELECT cartao FROM gw_cartaoagrupado WHERE numero=(SELECT numero FROM gw_cartaoagrupado WHERE idloja=@p0 AND cartao=@p1)", AmbienteMesas.Loja, lista.Rows(0)("mesa")).Rows
                ambiente.Consulta("DELETE FROM gw_cartaoagrupado WHERE idloja=@p0 AND cartao=@p1", AmbienteMesas.Loja, linha("cartao"))
            Next
        End Using
        Assert.Empty(Agrupados())
        Dim naLista = -1
        Assert.True(Desagrupa("30", naLista).Disse("Cartão não agrupado!"))
        Assert.Equal(0, naLista)
    End Sub

    ''' <summary>Card 30 grouped with 31: the ungroup screen lists the group once, also when card 31 is typed after card 30.</summary>
    <Fact>
    Public Sub Desagrupar_OutroCartaoDoMesmoGrupoNaoRepeteALista()
        Agrupa({30, 31})
        Using tela As New frm_desagrupar_mesa_cartao()
            tela.NovoFormLoad()
            Dim lista = Teclas.Campo(Of DataTable)(tela, "dtListaCartoes")
            For Each cartao In {"30", "31"}
                Texto(tela, "gwTxtMesaCartao").Text = cartao
                Responde(Sub() tela.AdicionaCartoesNaLista())
            Next
            Assert.Equal({30, 31}, lista.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("mesa"))).OrderBy(Function(c) c).ToArray())
        End Using
    End Sub

    ''' <summary>Moves seat 2 of table 5 to the table destino (option 1: to the seat destino); returns what the screen said (TransferePosicao is False each time).</summary>
    Private Shared Function TransferePosicao(destino As String, Optional opcao As Integer = 0) As RespondeMensagens
        Using tela As New frm_transferencia_posicao_mesa()
            tela.NovaTransferencia()
            Teclas.Campo(Of DevExpress.XtraEditors.RadioGroup)(tela, "optOpcao").SelectedIndex = opcao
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

    ''' <summary>Seat 2 of table 5 changed to seat 5 (the position option): a seat number equal to the table's is no same origin and destination.</summary>
    <Fact>
    Public Sub AlterarPosicaoParaONumeroDaMesa_Segue()
        Dim mensagens = TransferePosicao("5", opcao:=1)
        Assert.False(mensagens.Disse("Mesa de origem e destino não podem ser iguais!"), mensagens.ToString())
        Assert.True(Licenca(mensagens), mensagens.ToString())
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
