Imports System.Reflection
Imports Xunit

''' <summary>
''' The dispatch panel behind its licence check: the program's licence object holds the store, its settings dispatch the
''' counter orders by ticket number, and the form's own commands run as the operator gives them.
''' </summary>
Public Class PainelExpedicaoTests
    Implements IDisposable

    Private Const Loja As Integer = 98270
    Private ReadOnly _ambiente As New AmbientePainel

    Public Sub New()
        _ambiente.Consulta("DELETE FROM gw_vendas WHERE idloja=@p0", Loja)
        GwPainelExpedicao.mdl_inicio.licenca.Cliente.Clear()
        GwPainelExpedicao.mdl_inicio.licenca.Cliente.Add(AmbientePainel.DadosLicenca(Loja))
        With GwPainelExpedicao.mdl_inicio.configuracao.Caixa
            .painelModulo = GwEnum.Enuns.PainelSenha.BALCAO
            .PainelControle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO
            .PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Loja
        End With
        GwPainelExpedicao.mdl_inicio.vendas = AmbientePainel.NovaVendas(Loja)
    End Sub

    ''' <summary>The form as LoadForm leaves it after the licence check, with the version the engine's counter query serves.</summary>
    Private Shared Function NovoPainel(operador As String) As GwPainelExpedicao.frm_gerenciador
        Dim painel As New GwPainelExpedicao.frm_gerenciador With {.codigoOperador = 7, .nomeOperador = operador}
        GetType(GwPainelExpedicao.frm_gerenciador).GetField("versaoSistema", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(painel, GwEnum.Enuns.VersaoSistemaEnum.STANDARD)
        painel.CarregaListagemExpedidos()
        Return painel
    End Function

    Private Function Pedido(numeroPedido As Long) As DataRow
        Return _ambiente.Consulta("SELECT painel_pronto, painel_nome_operador FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=@p1", Loja, numeroPedido).Rows(0)
    End Function

    ''' <summary>
    ''' A typed ticket number is dispatched (listed with the operator), the same number typed again is refused, and the
    ''' dispatch picked in the list is cancelled.
    ''' </summary>
    <Fact>
    Public Sub ExpedePeloNumeroRecusaRepetidoECancela()
        _ambiente.InserePedidoBalcao(Loja, 9827001, 21, False)
        Using mensagens As New RespondeMensagens(DialogResult.Yes), painel = NovoPainel("ANA")
            Dim numero = painel.Controls.Find("txtNumeroControle", True).Single()
            Dim lista = CType(painel.Controls.Find("grdControlPronto", True).Single(), DevExpress.XtraGrid.GridControl)

            numero.Text = "21"
            painel.RealizaExpedicao()
            Assert.Equal(1, Convert.ToInt32(Pedido(9827001)("painel_pronto")))
            Assert.Equal("ANA", Pedido(9827001)("painel_nome_operador"))
            Assert.Equal("21", Assert.Single(CType(lista.DataSource, DataTable).Rows.Cast(Of DataRow)())("numero_controle").ToString())
            Assert.Contains("Operação concluída com sucesso!", mensagens.Textos.Last())

            numero.Text = "21"
            painel.RealizaExpedicao()
            Assert.Contains("Este numero já foi expedido!", mensagens.Textos.Last())

            painel.CancelaExpedicao()
            Assert.Equal(0, Convert.ToInt32(Pedido(9827001)("painel_pronto")))
            Assert.Empty(CType(lista.DataSource, DataTable).Rows)
        End Using
    End Sub

    ''' <summary>A number that no order of the store carries is refused with the engine's message and changes nothing.</summary>
    <Fact>
    Public Sub NumeroInexistenteERecusado()
        _ambiente.InserePedidoBalcao(Loja, 9827002, 22, False)
        Using mensagens As New RespondeMensagens(), painel = NovoPainel("ANA")
            painel.Controls.Find("txtNumeroControle", True).Single().Text = "23"
            painel.RealizaExpedicao()
            Assert.Contains("Numero do controle informado não foi encontrado!", mensagens.Textos.Last())
            Assert.Equal(0, Convert.ToInt32(Pedido(9827002)("painel_pronto")))
        End Using
    End Sub

    ''' <summary>A pasted number with a fraction names no ticket: refused, and the order it would round to stays.</summary>
    <Fact>
    Public Sub NumeroComFracaoERecusado()
        _ambiente.InserePedidoBalcao(Loja, 9827004, 22, False)
        Using mensagens As New RespondeMensagens(), painel = NovoPainel("ANA")
            painel.Controls.Find("txtNumeroControle", True).Single().Text = "21,6"
            painel.RealizaExpedicao()
            Assert.Contains("Numero do controle inválido!", mensagens.Textos.Last())
            Assert.Equal(0, Convert.ToInt32(Pedido(9827004)("painel_pronto")))
        End Using
    End Sub

    ''' <summary>Clearing the history settles the kitchen's ready and new orders in the operator's name.</summary>
    <Fact>
    Public Sub LimpaHistoricoBaixaOsProntos()
        _ambiente.Consulta("DELETE FROM gw_vendas_integracao WHERE numero_pedido=9827003")
        _ambiente.Consulta("INSERT INTO gw_vendas_integracao(numero_pedido,modulo,baixa,pedido_finalizado,excluido,painel_pronto,painel_novo) VALUES(9827003,'DELIVERY',0,1,0,1,1)")
        Using mensagens As New RespondeMensagens(DialogResult.Yes), painel = NovoPainel("BETO")
            painel.LimpaHistorico()
            Dim linha = _ambiente.Consulta("SELECT baixa, nome_operador FROM gw_vendas_integracao WHERE numero_pedido=9827003").Rows(0)
            Assert.Equal(1, Convert.ToInt32(linha("baixa")))
            Assert.Equal("BETO", linha("nome_operador"))
            Assert.Contains("Operação concluída com sucesso!", mensagens.Textos.Last())
        End Using
        _ambiente.Consulta("DELETE FROM gw_vendas_integracao WHERE numero_pedido=9827003")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _ambiente.Consulta("DELETE FROM gw_vendas WHERE idloja=@p0", Loja)
        _ambiente.Dispose()
    End Sub
End Class
