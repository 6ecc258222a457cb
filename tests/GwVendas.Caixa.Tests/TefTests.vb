Imports CytaRio
Imports TorvaBex
Imports Xunit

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

    <Fact>
    Public Sub Explora()
        Using mensagens As New Mensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            form.tvFormasPagamento.FocusedRowHandle = 1
            form.txtValor.Text = "30"
            Using parcelas As New OperaJanela(Of GwVendas.frm_tef_parcelas)(Sub(f)
                                                                               P("parcelas combo " & f.cboQtdParcelas.Properties.Items.Count & " tipo visivel " & f.lciTipoParcelamento.Visibility.ToString())
                                                                               f.cboQtdParcelas.Text = "3"
                                                                               f.cboTipoParcelamento.Text = "ADMINISTRADORA"
                                                                               f.Gravar()
                                                                           End Sub)
                form.GravaFormaPagamento()
                P("executou " & parcelas.Executou)
            End Using
            For Each l As DataRow In caixa.Ambiente.Consulta("SELECT descricao, tipo, valor, tef, tef_parcelado, tef_tipo_parcelamento FROM gw_caixa_detalha WHERE idloja=@p0", caixa.Loja).Rows
                P("pag: " & String.Join("|", l.ItemArray))
            Next
            P("tef op: " & form.TefRealizaOperacao())
            For Each t In mensagens.Textos
                P("msg: " & t)
            Next
        End Using
    End Sub
End Class
