' Opens the report screen for each listed report screen as the menu does at start-up, then checks
' that the report's default layout is the one selected and that the report's own last layout ends
' the list. The xUnit class fixture is shared by every test of the class.
Imports Xunit
Imports GwVendas
Imports GwOffice.EnumGw

''' <summary>The report screen opened for one report lists that report's own layouts (GeraSelecaoRelatorios).</summary>
Public Class RelatorioOpcoesTests
    Implements IClassFixture(Of AmbienteDelivery)

    Private ReadOnly ambiente As AmbienteDelivery

    Public Sub New(a As AmbienteDelivery)
        ambiente = a
        ambiente.PreparaPrograma()
    End Sub

    <Theory>
    <InlineData(DescricaoPerfilEnum.TelaPagamentoRetirada, "Pagamentos Listagem", "Retiradas Listagem")>
    <InlineData(DescricaoPerfilEnum.TelaFaturamento, "Faturamento Por Listagem", "Faturamento Por Módulo Agrupado")>
    <InlineData(DescricaoPerfilEnum.TelaCuponsVinculados, "Cupons Listagem", "Cupons Excluídos Listagem")>
    <InlineData(DescricaoPerfilEnum.TelaPendura, "Penduras Realizadas", "Crédito Realizados")>
    Public Sub TelaDoRelatorio_MostraAsOpcoesDele(tela As DescricaoPerfilEnum, padrao As String, ultima As String)
        Using mensagens As New RespondeMensagens(DialogResult.OK), form As New frm_relatorio_base(tela, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
            ' Set before NovoFormLoad, in the same order the menu and RelatoriosTests use.
            mdl_formularios.form_relatorio_base = form
            form.NovoFormLoad()
            Dim itens = form.cboSelecaoRelatorio.Properties.Items
            Assert.Equal(padrao, form.cboSelecaoRelatorio.Text)
            ' For example, TelaPagamentoRetirada must end its list with "Retiradas Listagem".
            Assert.Equal(ultima, CStr(itens(itens.Count - 1)))
        End Using
    End Sub

End Class
