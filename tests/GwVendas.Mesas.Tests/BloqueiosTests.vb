' Drives the blocking screens against the test database and checks both the rows they write and
' the boxes they show, with RespondeMensagens capturing each message for the assertions. The
' product test is a round trip on one screen: look the code up, save with a reason, then look it
' up again and save to free it, so the second save depends on the first having set the flag. The
' card and locked-entry tests only expect the licence message. Each range test saves through a
' fresh screen and reads gw_mesa_restricao afterwards, and Dispose clears the product block
' history so later runs start without it.
Imports GwVendas
Imports Xunit

''' <summary>
''' Block and unblock: a product (frm_bloqueio_produto, through GwCadastro's product registry) and a range of tables kept
''' out of the service (frm_restringir_mesa_servico) run to their rows; a card (frm_bloquear_cartao) and a locked entry
''' (frm_desbloquear_lancamento) go through engine calls that read the licence file again (MesaBloqueioVerificaSeEstaBloqueado,
''' MesaBloqueiaMesaCartao): on this PC they stop with the code's own message.
''' </summary>
Public Class BloqueiosTests
    Inherits TestesMesas

    ''' <summary>
    ''' Deletes this store's gw_produto_bloqueio rows before the base teardown; the round-trip test
    ''' reads Rows(0) of that table with no ordering, so a row left by an earlier run could be the
    ''' one it checks.
    ''' </summary>
    Public Overrides Sub Dispose()
        ambiente.Consulta("DELETE FROM gw_produto_bloqueio WHERE idloja=@p0", AmbienteMesas.Loja)
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the bloqueado flag on the product's own gw_produto row, the state the screen toggles,
    ''' as opposed to the history row in gw_produto_bloqueio; Rows(0) needs the test product to
    ''' exist for this store.
    ''' </summary>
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
            ' The status read here matches which way the next Gravar goes: after LIVRE it blocks
            ' and needs a reason, after BLOQUEADO it frees the product.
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
            ' The reason typed in lower case is compared after ToUpper, so the check holds whether
            ' or not the screen stores it uppercased.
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
            ' Without a reason the save is refused and the product's flag stays off.
            Assert.False(ProdutoBloqueado())
        End Using
    End Sub

    <Fact>
    Public Sub ProdutoDesconhecido_NaoSeGrava()
        Using tela As New frm_bloqueio_produto()
            Teclas.Campo(Of DevExpress.XtraEditors.TextEdit)(tela, "txtCodigo").Text = "99999"
            tela.ConsultaProduto()
            ' An unknown code leaves the status empty; the save then stops asking for the product,
            ' although no reason was typed either.
            Assert.Equal("", Teclas.Campo(Of DevExpress.XtraEditors.LabelControl)(tela, "lblStatus").Text)
            Using mensagens As New RespondeMensagens()
                tela.Gravar()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o produto!"))
            End Using
        End Using
    End Sub

    ''' <summary>Blocks the card (the first option of the screen); returns what the screen said.</summary>
    Private Shared Function GravaCartao(cartao As String) As RespondeMensagens
        Using tela As New frm_bloquear_cartao()
            Texto(tela, "gwTxtCartao").Text = cartao
            Teclas.Campo(Of DevExpress.XtraEditors.RadioGroup)(tela, "optOpcao").SelectedIndex = 0
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                ' The capture is disposed before the screen, yet the returned object still holds
                ' its texts, which the callers read with Disse.
                tela.GravaCartao()
            End Using
            Return mensagens
        End Using
    End Function

    <Fact>
    Public Sub BloquearCartao_ReleALicenca()
        Assert.True(GravaCartao("120").Disse(SemLicenca))
    End Sub

    <Fact>
    Public Sub BloquearCartaoSemNumero_Recusa()
        ' A card number of 0 counts as none, so the screen refuses before the licence read that
        ' 120 reaches.
        Assert.True(GravaCartao("0").Disse("Necessário informar o numero do cartão!"))
    End Sub

    <Fact>
    Public Sub DesbloquearLancamento_ReleALicenca()
        Using tela As New frm_desbloquear_lancamento()
            Texto(tela, "gwTxtMesa").Text = "15"
            Using mensagens As New RespondeMensagens()
                tela.ConfirmaDesbloqueio()
                Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
            End Using
            ' Enabled is checked after the stop so the failed call is shown not to leave the
            ' screen disabled.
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
            ' Every range save, accepted or refused, must leave the form enabled.
            Assert.True(tela.Enabled)
            Return mensagens
        End Using
    End Function

    <Fact>
    Public Sub RestringirMesas_GravaAFaixa()
        Dim mensagens = GravaRestricao("10", "20")
        ' Single also proves that exactly one live range was written for the store.
        Dim linha = ambiente.Consulta("SELECT * FROM gw_mesa_restricao WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
        Assert.Equal(10, CInt(linha("inicio")))
        Assert.Equal(20, CInt(linha("final")))
        Assert.Equal(AmbienteMesas.Operador, CInt(linha("codigo_operador")))
        Assert.True(mensagens.Textos.Any(Function(t) t.Contains("Operação concluída com sucesso!")), mensagens.ToString())
    End Sub

    <Fact>
    Public Sub RestringirMesas_FaixaSobreOutra_Recusa()
        GravaRestricao("10", "20")
        ' 15 to 25 overlaps the saved 10 to 20 on tables 15 to 20, so it is refused; the count
        ' below has no excluido filter, so it shows the refusal wrote no row at all, not even a
        ' deleted one.
        Dim mensagens = GravaRestricao("15", "25")
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Sequência já gravada, operação cancelada!"))
        Assert.Equal(1, ambiente.Consulta("SELECT id FROM gw_mesa_restricao WHERE idloja=@p0", AmbienteMesas.Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub RestringirMesas_InicioAcimaDoFinal_Recusa()
        ' A start of 30 above an end of 20 is refused with its own message.
        Assert.True(GravaRestricao("30", "20").Disse("Valor inicial superior ao final!"))
    End Sub
End Class
