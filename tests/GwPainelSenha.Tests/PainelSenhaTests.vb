Imports System.Reflection
Imports Xunit

''' <summary>
''' The ticket panel behind its licence check: the program's licence object holds the store, its settings show the counter
''' orders by order number, and the form runs what LoadSistema runs after the check (load, grids, the timer's cycle).
''' </summary>
Public Class PainelSenhaTests
    Implements IDisposable

    Private Const Loja As Integer = 98110
    Private ReadOnly _ambiente As New AmbientePainel

    Public Sub New()
        _ambiente.Consulta("DELETE FROM gw_vendas WHERE idloja=@p0", Loja)
        GwPainelSenha.mdl_inicio.licenca.Cliente.Clear()
        GwPainelSenha.mdl_inicio.licenca.Cliente.Add(AmbientePainel.DadosLicenca(Loja))
        With GwPainelSenha.mdl_inicio.configuracao.Caixa
            .painelModulo = GwEnum.Enuns.PainelSenha.BALCAO
            .PainelControle = GwEnum.Enuns.PainelControle.NUMERO_PEDIDO
            .PainelAreaControle = GwEnum.Enuns.PainelAreaControle.Loja
        End With
        GwPainelSenha.mdl_inicio.vendas = AmbientePainel.NovaVendas(Loja)
    End Sub

    ''' <summary>The ticket numbers shown in the form's grid of that name.</summary>
    Private Shared Function Senhas(painel As Form, grid As String) As String()
        Return CType(CType(painel.Controls.Find(grid, True).Single(), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("numero_controle").ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>
    ''' The orders being prepared and the ready ones are read from the database into their grids; an order made ready
    ''' afterwards moves to the ready grid at the timer's next cycle.
    ''' </summary>
    <Fact>
    Public Sub MostraPreparandoEProntosEAtualizaPeloTimer()
        _ambiente.InserePedidoBalcao(Loja, 9811001, 11, False)
        _ambiente.InserePedidoBalcao(Loja, 9811002, 12, False)
        _ambiente.InserePedidoBalcao(Loja, 9811003, 13, True)
        Using mensagens As New RespondeMensagens(), painel As New GwPainelSenha.frm_gerenciador
            ' The version the engine's counter query serves (gw_vendas); LoadSistema sets it before the licence check.
            GetType(GwPainelSenha.frm_gerenciador).GetField("versaoSistema", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(painel, GwEnum.Enuns.VersaoSistemaEnum.STANDARD)
            painel.CarregaPedidos()
            painel.AjustaTamanhoFonte()
            painel.PreencheDadosGrid()
            Assert.Equal({"11", "12"}, Senhas(painel, "grdControlPreparando"))
            Assert.Equal({"13"}, Senhas(painel, "grdControlPronto"))

            _ambiente.Consulta("UPDATE gw_vendas SET painel_pronto=1, painel_novo=1, painel_datahora=NOW() WHERE idloja=@p0 AND numero_pedido=9811001", Loja)
            painel.IniciaThead()
            Assert.True(AmbientePainel.Aguarda(Function() Senhas(painel, "grdControlPronto").Length = 2, 20), "o timer não atualizou o painel")
            Assert.Equal({"12"}, Senhas(painel, "grdControlPreparando"))
            Assert.Equal({"11", "13"}, Senhas(painel, "grdControlPronto"))
            Assert.Empty(mensagens.Textos)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _ambiente.Consulta("DELETE FROM gw_vendas WHERE idloja=@p0", Loja)
        _ambiente.Dispose()
    End Sub
End Class
