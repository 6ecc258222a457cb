Imports Xunit
Imports GwVendas
Imports GwOffice.EnumGw
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>The reports (frm_relatorio_base), each from the sales recorded for the store.</summary>
Public Class RelatoriosTests
    Implements IClassFixture(Of AmbienteDelivery), IDisposable

    Private ReadOnly ambiente As AmbienteDelivery
    Private ReadOnly mensagens As New RespondeMensagens(DialogResult.Yes)

    Public Sub New(a As AmbienteDelivery)
        ambiente = a
        ambiente.LimpaDelivery()
        ambiente.PreparaPrograma()
        ambiente.MarcaLog()
    End Sub

    ''' <summary>The report screen as the menu opens it for one report (NovoFormLoad on Shown).</summary>
    Private Function Relatorio(tela As DescricaoPerfilEnum) As frm_relatorio_base
        Dim form As New frm_relatorio_base(tela, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
        mdl_formularios.form_relatorio_base = form
        form.NovoFormLoad()
        Return form
    End Function

    <Theory>
    <InlineData(DescricaoPerfilEnum.TelaRelatorioVendaProduto)>
    <InlineData(DescricaoPerfilEnum.TelaFaturamento)>
    <InlineData(DescricaoPerfilEnum.TelaCortesias)>
    <InlineData(DescricaoPerfilEnum.TelaPendura)>
    <InlineData(DescricaoPerfilEnum.TelaTrocoExtra)>
    <InlineData(DescricaoPerfilEnum.TelaPagamentoRetirada)>
    <InlineData(DescricaoPerfilEnum.TelaDescontos)>
    <InlineData(DescricaoPerfilEnum.TelaProdutosExcluidos)>
    <InlineData(DescricaoPerfilEnum.TelaCMV)>
    <InlineData(DescricaoPerfilEnum.TelaRelatorioTransferenciaMesa)>
    <InlineData(DescricaoPerfilEnum.TelaControleEstacionamento)>
    <InlineData(DescricaoPerfilEnum.TelaCadastroFormasRecebimento)>
    <InlineData(DescricaoPerfilEnum.TelaCadastroOperadores)>
    <InlineData(DescricaoPerfilEnum.TelaPrevisaoMovimento)>
    <InlineData(DescricaoPerfilEnum.TelaComissoes)>
    Public Sub Sonda(tela As DescricaoPerfilEnum)
        ambiente.InsereItemDelivery(8001, 21, 1, "MARIA SOUZA", Date.Today, 45)
        Using form = Relatorio(tela)
            Dim load = String.Join(" || ", mensagens.Textos) & " LOG " & ambiente.ErrosGravados()
            mensagens.Textos.Clear()
            ambiente.MarcaLog()
            form.MontagemGrid()
            Dim dados = form.grdControlRelatorio.DataSource
            Dim linhas = If(TypeOf dados Is DataTable, CType(dados, DataTable).Rows.Count, -1)
            Console.WriteLine("SONDA " & tela.ToString() & " LOAD[" & load.Replace(vbLf, " ") & "] GERAR[" & String.Join(" || ", mensagens.Textos).Replace(vbLf, " ") & " LOG " & ambiente.ErrosGravados().Replace(vbLf, " ") & "] linhas=" & linhas & " tipo=" & If(dados Is Nothing, "-", dados.GetType().Name))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mensagens.Dispose()
    End Sub
End Class
