Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The issued coupons (frm_cupons_emitidos: reprint and cancel, with the reason form frm_motivo_cancelamento) and the closing
''' reprint (frm_fechamento_reimpressao). Store 9504, till 7; a counter sale of 16,00 paid in cash and closed. The coupon
''' listing re-reads the licence file, so the tests give the grid the rows that listing selects (gw_caixa_detalha, baixa=1).
''' </summary>
Public Class CuponsTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9504, 7, 24, "FABIO", "REIS")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 704, "SUCO", 8D)
        caixa.DefineEmissor(sat:=True)
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(704, 2)
        With caixa.Vendas.Recebimento
            .IdCadastro = CInt(caixa.Ambiente.Consulta("SELECT id FROM gw_formas_recebimento WHERE idloja=@p0 AND descricao='DINHEIRO'", caixa.Loja).Rows(0)(0))
            .Descricao = "DINHEIRO"
            .Tipo = "ESPECIE"
            .Valor = 16
        End With
        caixa.Vendas.GravaRecebimentoCaixa()
        ' The sale as the receipt's close leaves it, its coupon issued by the SAT (that close re-reads the licence file).
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET baixa=1 WHERE idloja=@p0", caixa.Loja)
        caixa.Ambiente.Consulta("UPDATE gw_caixa_detalha SET baixa=1, emissor='SAT', modulo='BALCAO', mesa_agrupamento_numero_pedido=numero_pedido WHERE idloja=@p0", caixa.Loja)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    Private Function Pedido() As Long
        Return CLng(caixa.Ambiente.Consulta("SELECT numero_pedido FROM gw_caixa_detalha WHERE idloja=@p0", caixa.Loja).Rows(0)(0))
    End Function

    ''' <summary>The screen with the paid sale's coupon focused and its items loaded, as a click on the coupon leaves it.</summary>
    Private Function TelaComOCupom() As GwVendas.frm_cupons_emitidos
        Dim form = caixa.TelaAposLicenca(Of GwVendas.frm_cupons_emitidos)("vendasPos")
        form.NovoFormLoad()
        form.grdControlCupons.DataSource = caixa.Ambiente.Consulta("SELECT * FROM gw_caixa_detalha WHERE idloja=@p0 AND baixa=1 AND excluido=0 GROUP BY numero_pedido", caixa.Loja)
        form.grdViewCupons.FocusedRowHandle = 0
        form.CarregaProdutosListagem()
        Return form
    End Function

    Private Function ItensExcluidos() As Integer
        Return CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_vendas WHERE idloja=@p0 AND excluido=1", caixa.Loja).Rows(0)(0))
    End Function

    ''' <summary>The screen makes a second sale engine as it is made, which reads the licence file: without one it doesn't open.</summary>
    <Fact>
    Public Sub TelaDeCupons_SemLicencaNaoAbre()
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() New GwVendas.frm_cupons_emitidos)
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)
    End Sub

    ''' <summary>
    ''' The screen's load lists the till's coupons of the current opening (CarregaCuponsEmitidosListagem, filter
    ''' somenteCupomDaMovimentacao), which re-reads the licence file: the code's own message, and the list stays empty.
    ''' </summary>
    <Fact>
    Public Sub ListaDeCupons_ParaNaReleituraDaLicenca()
        Using mensagens As New RespondeMensagens()
            Dim form = caixa.TelaAposLicenca(Of GwVendas.frm_cupons_emitidos)("vendasPos")
            form.NovoFormLoad()
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.Equal(0, form.grdViewCupons.RowCount)
            Assert.Contains(CStr(caixa.NumeroCaixa), form.GwComboComLinha1.cbo.Properties.Items.Cast(Of Object).Select(Function(i) CStr(i)))
        End Using
    End Sub

    <Fact>
    Public Sub ReimprimeCupomSat_VaiParaAFila()
        Using New RespondeMensagens()
            TelaComOCupom().ImprimirCupomFiscal()
        End Using
        Dim fila = caixa.Ambiente.Consulta("SELECT solicitacao, numero_pedido, periferico FROM gw_impressor WHERE idloja=@p0", caixa.Loja)
        Assert.Equal(1, fila.Rows.Count)
        Assert.Equal("ReimprimirCupomFiscalSAT", CStr(fila.Rows(0)("solicitacao")))
        Assert.Equal(Pedido(), CLng(fila.Rows(0)("numero_pedido")))
        Assert.Equal("CAIXA", CStr(fila.Rows(0)("periferico")))
    End Sub

    ''' <summary>Cancelling with the reason form left empty stops with "Operação cancelada!" and touches nothing.</summary>
    <Fact>
    Public Sub CancelaSemMotivo_OperacaoCancelada()
        Using mensagens As New RespondeMensagens()
            Dim form = TelaComOCupom()
            Using motivo As New OperaJanela(Of GwVendas.frm_motivo_cancelamento)(Sub(f) f.Fechar())
                form.CancelaCupomFiscal()
                Assert.True(motivo.Executou)
                If motivo.Erro IsNot Nothing Then Throw motivo.Erro
            End Using
            Assert.True(mensagens.Disse("Você confirma a exclusão deste cupom?"))
            Assert.True(mensagens.Disse("Operação cancelada!"))
            Assert.True(form.Enabled)
        End Using
        Assert.Equal(0, ItensExcluidos())
    End Sub

    ''' <summary>An NFC-e is cancelled only with a reason of 15 characters or more.</summary>
    <Fact>
    Public Sub CancelaNfceComMotivoCurto_ERecusado()
        caixa.DefineEmissor(nfce:=True)
        Using mensagens As New RespondeMensagens()
            Dim form = TelaComOCupom()
            Using motivo As New OperaJanela(Of GwVendas.frm_motivo_cancelamento)(Sub(f)
                                                                         f.txtMotivo.Text = "desistiu"
                                                                         f.Gravar()
                                                                     End Sub)
                form.CancelaCupomFiscal()
                If motivo.Erro IsNot Nothing Then Throw motivo.Erro
            End Using
            Assert.True(mensagens.Disse("Mensagem de erro inválida, minimo de 15 caracteres!"))
            Assert.True(form.Enabled)
        End Using
        Assert.Equal(0, ItensExcluidos())
    End Sub

    ''' <summary>With a reason and no fiscal device, the reversal runs up to the sale's cancellation, which re-reads the licence file.</summary>
    <Fact>
    Public Sub CancelaComMotivo_ParaNaReleituraDaLicenca()
        caixa.DefineEmissor()
        Using mensagens As New RespondeMensagens()
            Dim form = TelaComOCupom()
            Using motivo As New OperaJanela(Of GwVendas.frm_motivo_cancelamento)(Sub(f)
                                                                         f.txtMotivo.Text = "cliente desistiu da compra"
                                                                         f.Gravar()
                                                                     End Sub)
                form.CancelaCupomFiscal()
                If motivo.Erro IsNot Nothing Then Throw motivo.Erro
            End Using
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
            Assert.Equal("cliente desistiu da compra", CType(AmbienteCaixa.Obtem("form_motivo_cancelamento"), GwVendas.frm_motivo_cancelamento).motivo)
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=1", caixa.Loja).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' With the SAT, the fiscal cancellation (through the fiscal manager) stops at its licence re-read; the code asks whether to
    ''' cancel the sale anyway, and declining leaves the sale, its payment and the print queue as they were.
    ''' </summary>
    <Fact>
    Public Sub CancelaSatRecusado_NaoCancelaSemConfirmar()
        Dim sim As New RespondeMensagens(DialogResult.Yes)
        Dim nao As RespondeMensagens = Nothing
        Dim form = TelaComOCupom()
        sim.Textos.Clear()
        Try
            Using motivo As New OperaJanela(Of GwVendas.frm_motivo_cancelamento)(Sub(f)
                                                                         f.txtMotivo.Text = "cliente desistiu da compra"
                                                                         ' From here on the operator declines.
                                                                         sim.Dispose()
                                                                         nao = New RespondeMensagens(DialogResult.No)
                                                                         f.Gravar()
                                                                     End Sub)
                form.CancelaCupomFiscal()
                If motivo.Erro IsNot Nothing Then Throw motivo.Erro
            End Using
            Assert.True(sim.Disse("Você confirma a exclusão deste cupom?"), sim.ToString)
            Assert.True(nao.Disse("Arquivo de licença não foi encontrado!"), nao.ToString)
            Assert.True(nao.Disse("Não foi possível excluir o cupom fiscal, você deseja cancelar o cupom mesmo assim?"), nao.ToString)
            Assert.True(form.Enabled)
        Finally
            sim.Dispose()
            If nao IsNot Nothing Then nao.Dispose()
        End Try
        Assert.Equal(0, ItensExcluidos())
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_caixa_detalha WHERE idloja=@p0 AND excluido=1", caixa.Loja).Rows(0)(0)))
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_impressor WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub MotivoVazio_EInvalido()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_motivo_cancelamento
            form.NovoFormLoad()
            form.txtMotivo.Text = "   "
            form.Gravar()
            Assert.True(mensagens.Disse("Motivo inválido!"))
            Assert.Equal("", form.motivo)
            Assert.False(form.produtosExcluidos)
            form.txtMotivo.Text = " item errado "
            form.Gravar()
            Assert.Equal("item errado", form.motivo)
            Assert.True(form.produtosExcluidos)
        End Using
    End Sub

    ''' <summary>Reprinting a closed till's closing queues the request and counts the reprint with its operator.</summary>
    <Fact>
    Public Sub ReimprimeFechamento_VaiParaAFilaEContaAReimpressao()
        caixa.Ambiente.Consulta("UPDATE gw_abertura_caixa SET fechado=1 WHERE id=@p0", caixa.Abertura)
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_fechamento_reimpressao
            form.NovoFormLoad()
            Assert.Equal(1, form.tvFechamentos.RowCount)
            form.tvFechamentos.FocusedRowHandle = 0
            form.Reimprimir()
            Assert.True(mensagens.Disse("Você confirma a reimpressão deste fechamento Nº: " & caixa.Abertura))
            Assert.True(mensagens.Disse("Operação concluída com sucesso!"))
        End Using
        Dim fila = caixa.Ambiente.Consulta("SELECT solicitacao, numero_pedido FROM gw_impressor WHERE idloja=@p0", caixa.Loja)
        Assert.Equal("reimpressao_fechamento_caixa", CStr(fila.Rows(0)("solicitacao")))
        Assert.Equal(caixa.Abertura, CLng(fila.Rows(0)("numero_pedido")))
        Dim abertura = caixa.Ambiente.Consulta("SELECT qtd_reimpressao, codigo_operador_reimpressao, nome_operador_reimpressao FROM gw_abertura_caixa WHERE id=@p0", caixa.Abertura).Rows(0)
        Assert.Equal(1D, CDec(abertura("qtd_reimpressao")))
        Assert.Equal(caixa.Operador, CInt(abertura("codigo_operador_reimpressao")))
        Assert.Equal(caixa.NomeOperador, CStr(abertura("nome_operador_reimpressao")))
    End Sub

    <Fact>
    Public Sub SemFechamentos_NadaAReimprimir()
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_fechamento_reimpressao
            form.NovoFormLoad()
            form.Reimprimir()
            Assert.Empty(mensagens.Textos)
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_impressor WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub
End Class
