Imports GwVendas
Imports Xunit

''' <summary>
''' Money in and out of an open till: payments and withdrawals (frm_pagamento_retirada), tips (frm_controle_repique) and extra
''' change (frm_controle_troco). Store 9751, till 6, operator 42 (the till's operator, also an attendant), till opened with
''' 50,00. Each engine call that records or lists these re-reads the licence file (CarregaValoresCaixa, GravaRepique,
''' TrocoGravacao and the listings): the tests drive each screen's own checks and then see the code's refusal, nothing written.
''' </summary>
Public Class MovimentoCaixaTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9751, 6, 42, "BRUNO", "SALES")

    Public Sub New()
        caixa.Ambiente.Consulta("DELETE FROM gw_controle_repique WHERE idloja=@p0", caixa.Loja)
        caixa.DefineEmissor()
        caixa.AbreCaixa(50D)
        caixa.Vendas.Abertura.ETelaTouch = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Ambiente.Consulta("DELETE FROM gw_controle_repique WHERE idloja=@p0", caixa.Loja)
        caixa.Dispose()
    End Sub

    Private Function Linhas(tabela As String) As Integer
        Return CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM " & tabela & " WHERE idloja=@p0", caixa.Loja).Rows(0)(0))
    End Function

    ''' <summary>The save confirmed (every question answered Yes) stops at the engine's licence re-read, with no success message.</summary>
    Private Shared Sub ConfirmaERecusaALicenca(grava As Action)
        Using sim As New RespondeMensagens(DialogResult.Yes)
            grava()
            Assert.True(sim.Disse("Arquivo de licença não foi encontrado!"), sim.ToString)
            Assert.False(sim.Disse("Operação concluída com sucesso!"), sim.ToString)
        End Using
    End Sub

    ''' <summary>
    ''' The payment screen offers the store's cash forms only (as "descricao|id"), checks reason, value and confirmation, and the
    ''' confirmed withdrawal stops at the till's values (CarregaValoresCaixa re-reads the licence file).
    ''' </summary>
    <Fact>
    Public Sub PagamentoRetirada_ChecagensERecusaDaLicenca()
        Dim dinheiro = CInt(caixa.Ambiente.Consulta("SELECT id FROM gw_formas_recebimento WHERE idloja=@p0 AND descricao='DINHEIRO'", caixa.Loja).Rows(0)(0))
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Dim form As New frm_pagamento_retirada
            form.NovoFormLoad()
            ' The listing of the opening's entries re-reads the licence file.
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.Equal({"DINHEIRO|" & dinheiro}, form.cboFormaPagamento.cbo.Properties.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray())
            Assert.Equal("DINHEIRO|" & dinheiro, form.cboFormaPagamento.cbo.Text)
            Assert.Equal("PAGAMENTO", form.cboOperacao.cbo.Text)

            form.GravaPagamentoRetirada()
            Assert.True(mensagens.Disse("Necessário informar o motivo!"), mensagens.ToString)
            form.txtMotivo.txt.Text = "sangria do turno"
            form.txtValor.txt.Text = "abc"
            form.GravaPagamentoRetirada()
            Assert.True(mensagens.Disse("Necessário informar o valor,operação cancelada!"), mensagens.ToString)
            form.txtValor.txt.Text = "0"
            form.GravaPagamentoRetirada()
            Assert.True(mensagens.Disse("Valor inválido,operação cancelada!"), mensagens.ToString)
            form.cboOperacao.cbo.Text = "RETIRADA"
            form.txtValor.txt.Text = "20"
            form.GravaPagamentoRetirada()
            Assert.True(mensagens.Disse("Você confirma esta operação?"), mensagens.ToString)
            Assert.Equal("20,00", form.txtValor.txt.Text)
        End Using
        Assert.Equal(0, Linhas("gw_pagamento_caixa"))

        Using mensagens As New RespondeMensagens(DialogResult.Yes)
            Dim form As New frm_pagamento_retirada
            form.NovoFormLoad()
            form.cboOperacao.cbo.Text = "RETIRADA"
            form.txtMotivo.txt.Text = "sangria do turno"
            form.txtValor.txt.Text = "20"
            mensagens.Textos.Clear()
            form.GravaPagamentoRetirada()
            Assert.True(mensagens.Disse("Você confirma esta operação?"), mensagens.ToString)
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"), mensagens.ToString)
            Assert.False(mensagens.Disse("Não foi possível"), mensagens.ToString)
        End Using
        Assert.Equal(0, Linhas("gw_pagamento_caixa"))
    End Sub

    ''' <summary>
    ''' The payment screen's touch keyboard, which every field of the screen shares: a letter pressed while the value has the
    ''' focus types nothing there, and the same key then types in the reason.
    ''' </summary>
    <Fact>
    Public Sub PagamentoRetirada_LetraNoValorNaoDesligaATeclaDoTeclado()
        Using New RespondeMensagens()
            Dim form As New frm_pagamento_retirada
            AmbienteCaixa.Define("form_controle_pagamento_retirada", form)
            form.Show()
            Dim teclado = Teclas.Campo(Of Form)(form, "formTecla")
            Foca(form.txtValor)
            Teclas.Pressiona(teclado, "A")
            Assert.Equal("", form.txtValor.txt.Text)
            Foca(form.txtMotivo)
            Teclas.Pressiona(teclado, "A")
            Assert.Equal("A", form.txtMotivo.txt.Text)
            form.Dispose()
        End Using
    End Sub

    ''' <summary>The field takes the focus as its editor reports it (GotFocus), which points the screen's keyboard at it.</summary>
    Private Shared Sub Foca(campo As GwContoles.GwTextComLinha)
        GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(campo.txt, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A manual tip: the attendant's code shows the name; value and attendant are checked; the confirmed tip stops at
    ''' GravaRepique's licence re-read and nothing is recorded.
    ''' </summary>
    <Fact>
    Public Sub Repique_ChecagensERecusaDaLicenca()
        Dim form As New frm_controle_repique
        Using mensagens As New RespondeMensagens(DialogResult.No)
            form.NovoFormLoad()
            Assert.Equal("   Repique", form.tituloForm.lblTituloBrancoSuperior.Text)
            form.GravaRepique()
            Assert.True(mensagens.Disse("Necessário informar o valor!"), mensagens.ToString)
            form.txtValorNew.txt.Text = "0"
            mensagens.Textos.Clear()
            form.GravaRepique()
            Assert.True(mensagens.Disse("Necessário informar o valor!"), mensagens.ToString)
            form.txtValorNew.txt.Text = "12,5"
            form.GravaRepique()
            Assert.True(mensagens.Disse("Necessário informar o atendente!"), mensagens.ToString)
            form.txtCodigoNew.txt.Text = CStr(caixa.Operador)
            form.ConsultaOperador()
            Assert.Equal(caixa.NomeOperador, form.lblNome.Text)
            form.GravaRepique()
            Assert.True(mensagens.Disse("Você confirma a gravação deste repique?" & vbNewLine & "Atendente: " & caixa.NomeOperador & vbNewLine & "Valor: 12,50"), mensagens.ToString)
            Assert.True(form.Enabled)
        End Using
        ConfirmaERecusaALicenca(AddressOf form.GravaRepique)
        Assert.True(form.Enabled)
        Assert.Equal(0, Linhas("gw_controle_repique"))
    End Sub

    ''' <summary>Extra change: a missing or zero value is refused; the confirmed entry stops at TrocoGravacao's licence re-read; the float stays 50,00.</summary>
    <Fact>
    Public Sub TrocoExtra_ChecagensERecusaDaLicenca()
        Dim form As New frm_controle_troco
        Using mensagens As New RespondeMensagens(DialogResult.No)
            form.NovoFormLoad()
            Assert.Equal("   Troco Extra", form.tituloForm.lblTituloBrancoSuperior.Text)
            form.GravaTroco()
            Assert.True(mensagens.Disse("Necessário informar o valor do troco,operação cancelada!"), mensagens.ToString)
            form.txtValorNew.txt.Text = "0"
            form.GravaTroco()
            Assert.True(mensagens.Disse("Valor inválido,operação cancelada!"), mensagens.ToString)
            form.txtValorNew.txt.Text = "30"
            form.GravaTroco()
            Assert.True(mensagens.Disse("Você confirma a inserção do troco extra?"), mensagens.ToString)
        End Using
        ConfirmaERecusaALicenca(AddressOf form.GravaTroco)
        Assert.True(form.Enabled)
        Assert.Equal(0, Linhas("gw_troco_extra"))
        Assert.Equal(50D, CDec(caixa.Ambiente.Consulta("SELECT troco FROM gw_abertura_caixa WHERE id=@p0", caixa.Abertura).Rows(0)(0)))
    End Sub
End Class
