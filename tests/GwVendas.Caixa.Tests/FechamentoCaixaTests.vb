Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Closing the till with the blind count (frm_fechamento_caixa): the operator types what each payment form holds, then closes.
''' Store 9503, till 6, opened with 50,00 of change; a counter sale of 18,00 paid in cash.
''' </summary>
Public Class FechamentoCaixaTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9503, 6, 23, "ELISA", "NUNES")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 703, "REFRIGERANTE", 6D)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(703, 3)
        With caixa.Vendas.Recebimento
            .IdCadastro = 0
            .Descricao = "DINHEIRO"
            .Tipo = "ESPECIE"
            .Valor = 18
        End With
        caixa.Vendas.GravaRecebimentoCaixa()
        ' The sale as the receipt's close leaves it (that close re-reads the licence file).
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET baixa=1 WHERE idloja=@p0", caixa.Loja)
        caixa.Ambiente.Consulta("UPDATE gw_caixa_detalha SET baixa=1 WHERE idloja=@p0", caixa.Loja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    Private Function NovoFechamento() As GwVendas.frm_fechamento_caixa
        Dim form As New GwVendas.frm_fechamento_caixa
        form.NovoFormLoad()
        Return form
    End Function

    Private Shared Sub Conta(form As GwVendas.frm_fechamento_caixa, posicao As Integer, valor As String)
        form.tvPagamentos.FocusedRowHandle = posicao
        form.txtValorNew.txt.Text = valor
        form.GravaLancamento()
    End Sub

    Private Function Contados() As DataTable
        Return caixa.Ambiente.Consulta("SELECT descricao_pag, valor FROM gw_prefechamento WHERE idloja=@p0 ORDER BY id", caixa.Loja)
    End Function

    ''' <summary>The count is kept per payment form and shown in the total; the close is asked for and then stops at the licence re-read, leaving the till open.</summary>
    <Fact>
    Public Sub ContagemCega_GravaOContadoEOFechamentoParaNaLicenca()
        Using mensagens As New RespondeMensagens()
            Dim form = NovoFechamento()
            Assert.Equal("Troco R$ 50,00", form.lciTrocoNew.Text)
            Conta(form, 0, "18")
            Assert.Equal(1, form.tvLancados.RowCount)
            Assert.Equal("R$ 18,00", form.lblTotal.Text.Trim())
            form.txtTrocoNew.txt.Text = "50"
            form.RealizaFechamentoCaixa()
            Assert.True(mensagens.Disse("Você confirma o fechamento do caixa?"))
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
        End Using
        Assert.Equal("DINHEIRO", CStr(Contados().Rows(0)("descricao_pag")))
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT fechado FROM gw_abertura_caixa WHERE id=@p0", caixa.Abertura).Rows(0)(0)))
    End Sub

    ''' <summary>Two counts of the same form add up in one row.</summary>
    <Fact>
    Public Sub DuasContagensDaMesmaForma_Somam()
        Using New RespondeMensagens()
            Dim form = NovoFechamento()
            Conta(form, 0, "10")
            Conta(form, 0, "8")
            Assert.Equal(1, form.tvLancados.RowCount)
        End Using
        Dim contado = Contados()
        Assert.Equal(1, contado.Rows.Count)
        Assert.Equal(18D, CDec(contado.Rows(0)("valor")))
    End Sub

    <Fact>
    Public Sub FecharSemContar_PedeOsValoresDoCaixa()
        Using mensagens As New RespondeMensagens()
            NovoFechamento().RealizaFechamentoCaixa()
            Assert.True(mensagens.Disse("Necessário informar os valores do caixa!"))
            Assert.False(mensagens.Disse("Você confirma o fechamento do caixa?"))
        End Using
    End Sub

    <Fact>
    Public Sub ContagemZero_ValorInvalido()
        Using mensagens As New RespondeMensagens()
            Conta(NovoFechamento(), 0, "0")
            Assert.True(mensagens.Disse("Valor inválido!"))
        End Using
        Assert.Equal(0, Contados().Rows.Count)
    End Sub
End Class
