Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Closing a table's bill (frm_fechamento_conta) and the sale's details with the conference slip (frm_resumo_venda).
''' Store 9501, till 4. Table 12 holds 2 beers of 7,50 as the table screen leaves them (posting on a table re-reads the
''' licence file, so the rows are the counter engine's, moved to the table).
''' </summary>
Public Class FechamentoContaTests
    Implements IDisposable

    Private Const Mesa As Integer = 12
    Private ReadOnly caixa As New AmbienteCaixa(9501, 4, 21, "CARLA", "DIAS")

    Public Sub New()
        caixa.ContaDeMesa(701, "CERVEJA LATA", 7.5D, 100D, Mesa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    Private Function NovoFechamento() As GwVendas.frm_fechamento_conta
        Dim form As New GwVendas.frm_fechamento_conta
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>Closing table 12 with service passes the screen's checks and stops at the licence re-read: the table stays open and nothing is printed.</summary>
    <Fact>
    Public Sub FechaMesaComServico_ParaNaReleituraDaLicenca()
        Using mensagens As New RespondeMensagens()
            Dim form = NovoFechamento()
            form.txtMesa.Text = CStr(Mesa)
            form.txtQtdPessoas.Text = "2"
            Assert.False(form.FechaConta(True))
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
            Assert.True(form.Enabled)
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_vendas WHERE idloja=@p0 AND fechada=1", caixa.Loja).Rows(0)(0)))
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_impressor WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub SemMesa_PedeONumero()
        Using mensagens As New RespondeMensagens()
            Assert.False(NovoFechamento().FechaConta(True))
            Assert.True(mensagens.Disse("Necessário informar o numero da mesa\cartão!"))
        End Using
    End Sub

    <Fact>
    Public Sub ZeroPessoas_ERecusado()
        Using mensagens As New RespondeMensagens()
            Dim form = NovoFechamento()
            form.txtMesa.Text = CStr(Mesa)
            form.txtQtdPessoas.Text = "0"
            Assert.False(form.FechaConta(False))
            Assert.True(mensagens.Disse("Quantidade invalída!"))
        End Using
    End Sub

    ''' <summary>With the attendant asked for at the close, an unknown code stops it.</summary>
    <Fact>
    Public Sub AtendenteDesconhecido_ERecusado()
        Dim configuracao = CType(AmbienteCaixa.Obtem("configuracao"), MireVel.Configuracao.Funcoes)
        configuracao.Geral.PedirBelnonexFechamentoConta = True
        Using mensagens As New RespondeMensagens()
            Dim form = NovoFechamento()
            form.txtMesa.Text = CStr(Mesa)
            form.txtQtdPessoas.Text = "2"
            form.txtCodigoAtendente.Text = "999"
            Assert.False(form.FechaConta(True))
            Assert.True(mensagens.Disse("Código do atendente inválido!"))
        End Using
    End Sub

    ''' <summary>
    ''' What FechaConta sends after its checks (MesaAcionaImpressor, the accumulated bill): the pre-bill request of table 12
    ''' lands in the print queue for the till's printer.
    ''' </summary>
    <Fact>
    Public Sub PreConta_VaiParaAFilaDeImpressaoDoCaixa()
        caixa.Vendas.LancamentoDados.MesaCartao = Mesa
        Assert.True(caixa.Vendas.MesaAcionaImpressor(MireVel.SetorOperacaoImpressaoEnum.SETOR_VENDAS, ModuloVendaEnum.MODULO_CAIXA, MireVel.OperacaoSolicitadaImpressaoEnum.CONTA_ACUMULADA,
                                                     False, Mesa, MireVel.SetorSolicitacaoImpressaoEnum.SETOR_CAIXA, 0, "", 0))
        Dim fila = caixa.Ambiente.Consulta("SELECT solicitacao, numero_pedido, numero_caixa, periferico, setor FROM gw_impressor WHERE idloja=@p0", caixa.Loja)
        Assert.Equal(1, fila.Rows.Count)
        Assert.Equal("CONTA_ACUMULADA", CStr(fila.Rows(0)("solicitacao")))
        Assert.Equal(Mesa, CInt(fila.Rows(0)("numero_pedido")))
        Assert.Equal(caixa.NumeroCaixa, CInt(fila.Rows(0)("numero_caixa")))
        Assert.Equal("SETOR_CAIXA", CStr(fila.Rows(0)("periferico")))
    End Sub

    ''' <summary>The sale's details list the table's items; the conference slip stops at the printing's licence re-read.</summary>
    <Fact>
    Public Sub ResumoDaVenda_ListaOsItensDaMesa()
        caixa.Vendas.LancamentoDados.MesaCartao = Mesa
        caixa.Vendas.CarregaVendaRealizadaListagem()
        Using mensagens As New RespondeMensagens()
            Dim resumo As New GwVendas.frm_resumo_venda
            resumo.NovoFormLoad()
            Assert.True(resumo.btnFecharConta.Enabled)
            resumo.CarregaListagemProdutosVendidos(False)
            Assert.Equal(1, resumo.grdViewDetalhes.RowCount)
            Assert.Equal("CERVEJA LATA", CStr(resumo.grdViewDetalhes.GetRowCellValue(0, "descricao_produto")))
            Assert.Equal(15D, CDec(resumo.grdViewDetalhes.GetRowCellValue(0, "total")))
            resumo.ImprirmirConferencia()
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
        End Using
    End Sub
End Class
