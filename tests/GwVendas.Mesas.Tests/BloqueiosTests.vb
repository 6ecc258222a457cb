Imports GwVendas
Imports Xunit

''' <summary>
''' Block and unblock: a product (frm_bloqueio_produto, through GwCadastro's product registry) and a range of tables kept
''' out of the service (frm_restringir_mesa_servico) run to their rows; a card (frm_bloquear_cartao) and a locked entry
''' (frm_desbloquear_lancamento) go through engine calls that read the licence file again (MesaBloqueioVerificaSeEstaBloqueado,
''' MesaBloqueiaMesaCartao): on this PC they stop with the code's own message.
''' </summary>
Public Class BloqueiosTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteMesas()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Consulta("DELETE FROM gw_produto_bloqueio WHERE idloja=@p0", AmbienteMesas.Loja)
        ambiente.Dispose()
    End Sub

    Private Function ProdutoBloqueado() As Boolean
        Return CBool(ambiente.Consulta("SELECT bloqueado FROM gw_produto WHERE idloja=@p0 AND codigo=@p1", AmbienteMesas.Loja, AmbienteMesas.Produto).Rows(0)(0))
    End Function

    <Fact>
    Public Sub BloqueiaEDesbloqueiaUmProduto()
        Using tela As New frm_bloqueio_produto()
            tela.Novo()
            Dim codigo = Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtCodigo")
            Dim status = Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblStatus")
            codigo.Text = CStr(AmbienteMesas.Produto)
            tela.ConsultaProduto()
            Assert.Equal("SUCO DE LARANJA", Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblDescricao").Text)
            Assert.Equal("LIVRE", status.Text)
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtMotivo").Text = "sem fruta"
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Operação concluída com sucesso!"))
            End Using
            Assert.True(ProdutoBloqueado())
            Dim bloqueio = ambiente.Consulta("SELECT * FROM gw_produto_bloqueio WHERE idloja=@p0 AND codigo_produto=@p1", AmbienteMesas.Loja, AmbienteMesas.Produto).Rows(0)
            Assert.True(CBool(bloqueio("bloqueado")))
            Assert.Equal(AmbienteMesas.Operador, CInt(bloqueio("codigo_operador")))
            Assert.Equal("SEM FRUTA", CStr(bloqueio("motivo")).ToUpper())
            ' The list of blocked products shows it.
            Assert.Equal(1, CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlProdutos").DataSource, DataTable).Rows.Count)

            ' The same code again reads BLOQUEADO; saving frees it, with no reason needed.
            codigo.Text = CStr(AmbienteMesas.Produto)
            tela.ConsultaProduto()
            Assert.Equal("BLOQUEADO", status.Text)
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
            End Using
            Assert.False(ProdutoBloqueado())
            Assert.Equal(0, CType(Teclas.Campo(Of DevExpress.XtraGrid.GridControl)(tela, "grdControlProdutos").DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub BloquearProdutoSemMotivo_Recusa()
        Using tela As New frm_bloqueio_produto()
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtCodigo").Text = CStr(AmbienteMesas.Produto)
            tela.ConsultaProduto()
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o motivo!"))
            End Using
            Assert.False(ProdutoBloqueado())
        End Using
    End Sub

    <Fact>
    Public Sub ProdutoDesconhecido_NaoSeGrava()
        Using tela As New frm_bloqueio_produto()
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtCodigo").Text = "99999"
            tela.ConsultaProduto()
            Assert.Equal("", Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblStatus").Text)
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o produto!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BloquearCartao_ReleALicenca()
        Using tela As New frm_bloquear_cartao()
            Texto(tela, "gwTxtCartao").Text = "120"
            Teclas.Campo(Of DevExpress.XtraEditors.RadioGroup)(tela, "optOpcao").SelectedIndex = 0
            Using mensagens As New RespondeMensagens()
                tela.GravaCartao()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BloquearCartaoSemNumero_Recusa()
        Using tela As New frm_bloquear_cartao()
            Texto(tela, "gwTxtCartao").Text = "0"
            Using mensagens As New RespondeMensagens()
                tela.GravaCartao()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o numero do cartão!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DesbloquearLancamento_ReleALicenca()
        Using tela As New frm_desbloquear_lancamento()
            Texto(tela, "gwTxtMesa").Text = "15"
            Using mensagens As New RespondeMensagens()
                tela.ConfirmaDesbloqueio()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Arquivo de licença não foi encontrado!"))
            End Using
            Assert.True(tela.Enabled)
        End Using
    End Sub

    Private Function GravaRestricao(inicio As String, final As String) As RespondeMensagens
        Using tela As New frm_restringir_mesa_servico()
            Teclas.Campo(Of Control)(tela, "txtInicio").Text = inicio
            Teclas.Campo(Of Control)(tela, "txtFinal").Text = final
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                tela.Gravar()
            End Using
            Assert.True(tela.Enabled)
            Return mensagens
        End Using
    End Function

    <Fact>
    Public Sub RestringirMesas_GravaAFaixa()
        Dim mensagens = GravaRestricao("10", "20")
        Dim linha = ambiente.Consulta("SELECT * FROM gw_mesa_restricao WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal(10, CInt(linha("inicio")))
        Assert.Equal(20, CInt(linha("final")))
        Assert.Equal(AmbienteMesas.Operador, CInt(linha("codigo_operador")))
        Assert.True(mensagens.Textos.Any(Function(t) t.Contains("Operação concluída com sucesso!")), mensagens.ToString())
    End Sub

    <Fact>
    Public Sub RestringirMesas_FaixaSobreOutra_Recusa()
        GravaRestricao("10", "20")
        Dim mensagens = GravaRestricao("15", "25")
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Sequência já gravada, operação cancelada!"))
        Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_mesa_restricao WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub RestringirMesas_InicioAcimaDoFinal_Recusa()
        Using tela As New frm_restringir_mesa_servico()
            Teclas.Campo(Of Control)(tela, "txtInicio").Text = "30"
            Teclas.Campo(Of Control)(tela, "txtFinal").Text = "20"
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Valor inicial superior ao final!"))
            End Using
        End Using
    End Sub
End Class
