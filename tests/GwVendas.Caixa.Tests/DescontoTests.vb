Imports CytaRio
Imports Xunit

''' <summary>
''' Discount and surcharge on a counter sale of 15,00 at the receipt (frm_recebimento_venda), store 9752, till 7, operator 43
''' holding the discount right. The sale screens open the discount screen through Vendas.AbreDesconto, which loads the sale's
''' values re-reading the licence file; the discount screen (TorvaBex.frm_desconto_acrescimo) is then driven as
''' AbreDesconto leaves it. No screen takes a surcharge: the receipt shows the one the sale carries.
''' </summary>
Public Class DescontoTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9752, 7, 43, "CARLA", "DIAS")

    Public Sub New()
        caixa.Ambiente.Consulta("DELETE FROM gw_perfil_novo WHERE idloja=@p0", caixa.Loja)
        AmbienteGwVendas.InsereDireito(caixa.Ambiente, caixa.Loja, "CAIXA", GwOffice.EnumGw.DescricaoPerfilEnum.PedidoDesconto)
        caixa.Vendas.Abertura.PerfilOperadorCaixa = "CAIXA"
        caixa.Ambiente.InsereProduto(caixa.Loja, 705, "TORTA", 7.5D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(20D)
        caixa.VendaNoBalcao(705, 2)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.Consulta("DELETE FROM gw_perfil_novo WHERE idloja=@p0", caixa.Loja)
        caixa.Dispose()
    End Sub

    Private Function DescontoGravado() As Decimal
        Return CDec(caixa.Ambiente.Consulta("SELECT COALESCE(SUM(desconto),0) FROM gw_vendas WHERE idloja=@p0 AND excluido=0", caixa.Loja).Rows(0)(0))
    End Function

    ''' <summary>The sale screens open the discount screen through Vendas.AbreDesconto, whose load of the sale's values re-reads the licence file.</summary>
    <Fact>
    Public Sub AbreDesconto_ParaNaReleituraDaLicenca()
        Dim erro = Assert.ThrowsAny(Of Exception)(Sub() caixa.Vendas.AbreDesconto("", ModuloSistema.BALCAO, ""))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
        Assert.Equal(0D, DescontoGravado())
    End Sub

    ''' <summary>
    ''' The discount screen as AbreDesconto leaves it for the counter sale: 2,00 in reais brings the total to 13,00, is recorded on
    ''' the items, and the receipt then charges 13,00; a discount as large as the subtotal is refused with the screen's message.
    ''' </summary>
    <Fact>
    Public Sub TelaDeDesconto_DescontoEmReaisChegaAoRecebimento()
        Using mensagens As New RespondeMensagens()
            Dim tela As New TorvaBex.frm_desconto_acrescimo
            Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblSubTotal").Text = "15,00"
            Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblDesconto").Text = "0,00"
            Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblTotal").Text = "15,00"
            tela.codigoGerente = caixa.Operador
            tela.nomeGerente = caixa.NomeOperador
            tela.idProduto = ""
            tela.moduloVendas = ModuloSistema.BALCAO
            tela.numeroIdentificacao = ""
            tela.vendasFuncoes = caixa.Vendas
            tela.Show()
            AmbienteGwVendas.Espera(Function() Teclas.Campo(Of Panel)(tela, "pnlTeclado").Controls.Count > 0, 5000)
            Teclas.Campo(Of DevExpress.XtraEditors.CheckEdit)(tela, "chkValorReais").Checked = True
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtValorDesconto").Text = "15"
            Teclas.Campo(Of DevExpress.XtraEditors.SimpleButton)(tela, "btnConfirmar").PerformClick()
            Assert.True(mensagens.Disse("O desconto deve ser menor que o subtotal!"), mensagens.ToString)
            Assert.False(tela.confirmacaoDesconto)
            Assert.Equal(0D, DescontoGravado())

            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtValorDesconto").Text = "2"
            Assert.Equal("13,00", Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblTotal").Text)
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtMotivo").Text = "cliente fiel"
            Teclas.Campo(Of DevExpress.XtraEditors.SimpleButton)(tela, "btnConfirmar").PerformClick()
            Assert.True(tela.confirmacaoDesconto)
            Assert.Equal(2D, DescontoGravado())

            Dim recebimento As New GwVendas.frm_recebimento_venda
            recebimento.NovoFormLoad()
            Assert.Equal("15,00", recebimento.lblSubTotal.Text)
            Assert.Equal("2,00", recebimento.lblDesconto.Text)
            Assert.Equal("13,00", recebimento.lblTotal.Text)
        End Using
    End Sub

    ''' <summary>
    ''' No screen takes a surcharge; an item that carries one (its total and total with service = subtotal + surcharge -
    ''' discount, as the posting works it out) is shown and charged by the receipt: the line of 2 x 7,50 with 2,00 on it gives
    ''' Acréscimo 2,00 and Total 17,00.
    ''' </summary>
    <Fact>
    Public Sub AcrescimoNoItem_RecebimentoMostraECobra()
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET acrescimo=2, total=subtotal+2, total_com_servico=subtotal+2 WHERE idloja=@p0", caixa.Loja)
        Using New RespondeMensagens()
            Dim recebimento As New GwVendas.frm_recebimento_venda
            recebimento.NovoFormLoad()
            Assert.Equal("15,00", recebimento.lblSubTotal.Text)
            Assert.Equal("2,00", recebimento.lblAcrescimo.Text)
            Assert.Equal("17,00", recebimento.lblTotal.Text)
            Assert.Equal("-17,00", recebimento.lblTroco.Text)
        End Using
    End Sub
End Class
