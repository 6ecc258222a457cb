Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' A card payment through TEF on the receipt screen: the instalment choice (frm_tef_parcelas) and the card operation
''' (TefRealizaOperacao -> Vendas.TefCRT -> GwTef's dialog, whose payment re-reads the licence file). Store 9505, till 8; the TEF and
''' its instalments on as the configuration screen sets them (up to 3, chosen by store or card company).
''' </summary>
Public Class TefTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9505, 8, 25, "GABI", "LOPES")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 705, "PRATO FEITO", 30D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(705, 1)
        Dim configuracao = CType(AmbienteCaixa.Obtem("configuracao"), MireVel.Configuracao.Funcoes)
        configuracao.Caixa.TefHabilitado = True
        configuracao.Caixa.TefAtivarParcelamento = True
        configuracao.Caixa.TefQtdMaxParcelas = 3
        configuracao.Caixa.TefTipoParcelamento = "AMBOS"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    Private Function PagaNoCartao(mensagens As RespondeMensagens) As GwVendas.frm_recebimento_venda
        Dim form As New GwVendas.frm_recebimento_venda
        form.NovoFormLoad()
        form.tvFormasPagamento.FocusedRowHandle = 1
        form.txtValor.Text = "30"
        Using parcelas As New OperaJanela(Of GwVendas.frm_tef_parcelas)(Sub(f)
                                                                           Assert.Equal(3, f.cboQtdParcelas.Properties.Items.Count)
                                                                           f.cboQtdParcelas.Text = "3"
                                                                           f.cboTipoParcelamento.Text = "ADMINISTRADORA"
                                                                           f.Gravar()
                                                                       End Sub)
            form.GravaFormaPagamento()
            Assert.True(parcelas.Executou)
            If parcelas.Erro IsNot Nothing Then Throw parcelas.Erro
        End Using
        Assert.True(mensagens.Disse("Deseja parcela este recebimento?"))
        Return form
    End Function

    ''' <summary>The card payment keeps the instalments chosen on the instalment screen.</summary>
    <Fact>
    Public Sub CartaoParcelado_GravaAsParcelasEscolhidas()
        Using mensagens As New RespondeMensagens()
            PagaNoCartao(mensagens)
        End Using
        Dim pago = caixa.Ambiente.Consulta("SELECT tipo, valor, tef, tef_parcelado, tef_tipo_parcelamento FROM gw_caixa_detalha WHERE idloja=@p0", caixa.Loja).Rows(0)
        Assert.Equal("CREDITO", CStr(pago("tipo")))
        Assert.Equal(30D, CDec(pago("valor")))
        Assert.Equal(3, CInt(pago("tef_parcelado")))
        Assert.Equal("ADMINISTRADORA", CStr(pago("tef_tipo_parcelamento")))
    End Sub

    ''' <summary>The card operation is asked for and GwTef's dialog runs; it comes back without an authorisation (its payment re-reads the licence file), so the payment stays unauthorised.</summary>
    <Fact>
    Public Sub OperacaoNoTef_SemAutorizacaoNaoMarcaOPagamento()
        Using mensagens As New RespondeMensagens()
            Dim form = PagaNoCartao(mensagens)
            Assert.False(form.TefRealizaOperacao())
            Assert.True(mensagens.Disse("Você deseja realizar a operação no Tef?"))
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT tef FROM gw_caixa_detalha WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub

    ''' <summary>The instalment screen offers the store/card-company choice only when both are allowed.</summary>
    <Fact>
    Public Sub Parcelas_TipoUnicoNaoEPerguntado()
        Using New RespondeMensagens()
            Dim form As New GwVendas.frm_tef_parcelas With {.qtdParcelas = 2, .tipoParcelamento = "ESTABELECIMENTO"}
            form.PreencherCombo()
            Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, form.lciTipoParcelamento.Visibility)
            Assert.Equal(2, form.cboQtdParcelas.Properties.Items.Count)
            form.cboQtdParcelas.Text = "2"
            form.Gravar()
            Assert.Equal(2, form.parcelarSelecionada)
            Assert.Equal("ESTABELECIMENTO", form.tipoParcelamentoSelecionado)
        End Using
    End Sub
End Class
