' Seeds a store whose till row names the kitchen as panel area, plus one finished delivery order
' with control number 41. The module's licence list, a fresh settings object and the sales engine
' are filled in that order before the form is built. Dispatching 41 must mark the order ready
' under the operator's name, list it alone in the ready grid and end on the success message.
Imports System.Reflection
Imports Xunit

''' <summary>
''' The dispatch panel of a store whose till settings were saved with the panel area COZINHA (as the configuration program
''' saves it): the panel's and its engine's settings, loaded as after the licence check, read it as the kitchen, and the
''' panel dispatches and lists the kitchen's orders (gw_vendas_integracao).
''' </summary>
Public Class PainelCozinhaTests
    Implements IDisposable

    Private Const Loja As Integer = 98272
    Private Const NumeroPedido As Long = 9827201
    Private ReadOnly _ambiente As New AmbienteVendas

    Public Sub New()
        _ambiente.LimpaLoja(Loja)
        _ambiente.CadastraConfiguracao(Loja, 1)
        ' The area is written as plain text after CadastraConfiguracao creates the till row, so
        ' loading the settings must turn it back into the enum checked later.
        _ambiente.Consulta("UPDATE gw_config_cx SET area_controle_painel='COZINHA' WHERE idloja=@p0", Loja)
        ' The order number is fixed, so a row left by an earlier run is removed before the insert.
        _ambiente.Consulta("DELETE FROM gw_vendas_integracao WHERE numero_pedido=@p0", NumeroPedido)
        ' Finished, not settled, not deleted and not yet ready: the state a dispatch acts on. Its
        ' control number is the text typed below.
        _ambiente.Consulta("INSERT INTO gw_vendas_integracao(numero_pedido,numero_controle_delivery,modulo,baixa,pedido_finalizado,excluido,painel_pronto,painel_novo,datahora_pedido) " &
                           "VALUES(@p0,'41','DELIVERY',0,1,0,0,0,NOW())", NumeroPedido)
    End Sub

    <Fact>
    Public Sub AreaCozinha_ExpedeEListaOsPedidosDaCozinha()
        GwPainelExpedicao.mdl_inicio.licenca.Cliente.Clear()
        GwPainelExpedicao.mdl_inicio.licenca.Cliente.Add(Ambiente.DadosLicenca(Loja))
        GwPainelExpedicao.mdl_inicio.configuracao = New MireVel.Configuracao.Funcoes
        AmbienteVendas.PreencheLicencas(GwPainelExpedicao.mdl_inicio.configuracao, Loja, 1)
        Assert.True(GwPainelExpedicao.mdl_inicio.configuracao.ObterConfiguracao(0))
        Assert.Equal(GwEnum.Enuns.PainelAreaControle.COZINHA, GwPainelExpedicao.mdl_inicio.configuracao.Caixa.PainelAreaControle)
        ' Set after ObterConfiguracao, so loading the settings cannot replace it.
        GwPainelExpedicao.mdl_inicio.configuracao.Caixa.PainelControle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO
        GwPainelExpedicao.mdl_inicio.vendas = _ambiente.NovaVendas(Loja, 1)

        ' RespondeMensagens answers each prompt with Yes and records the message texts, whose last
        ' one is checked below.
        Using mensagens As New RespondeMensagens(DialogResult.Yes), painel As New GwPainelExpedicao.frm_gerenciador With {.codigoOperador = 7, .nomeOperador = "ANA"}
            ' The field is private, so it is set through reflection.
            GetType(GwPainelExpedicao.frm_gerenciador).GetField("versaoSistema", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(painel, GwEnum.Enuns.VersaoSistemaEnum.STANDARD)
            painel.Controls.Find("txtNumeroControle", True).Single().Text = "41"
            painel.RealizaExpedicao()
            Dim linha = _ambiente.Consulta("SELECT painel_pronto, painel_nome_operador FROM gw_vendas_integracao WHERE numero_pedido=@p0", NumeroPedido).Rows(0)
            Assert.Equal(1, Convert.ToInt32(linha("painel_pronto")))
            Assert.Equal("ANA", linha("painel_nome_operador"))
            Dim lista = CType(painel.Controls.Find("grdControlPronto", True).Single(), DevExpress.XtraGrid.GridControl)
            ' Assert.Single fails unless the ready grid holds exactly one row.
            Assert.Equal("41", Assert.Single(CType(lista.DataSource, DataTable).Rows.Cast(Of DataRow)())("numero_controle").ToString())
            Assert.Contains("Operação concluída com sucesso!", mensagens.Textos.Last())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _ambiente.Consulta("DELETE FROM gw_vendas_integracao WHERE numero_pedido=@p0", NumeroPedido)
        _ambiente.LimpaLoja(Loja)
        _ambiente.Dispose()
    End Sub
End Class
