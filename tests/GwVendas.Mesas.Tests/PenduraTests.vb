Imports GwVendas
Imports Xunit

''' <summary>
''' House accounts (pendura): a debit and a settlement entered on frm_pendura_debito_acerto run through the engine's
''' cls_penduras.GravaOperacaoPorEmpresaAsync to the customer's gw_penduras entry (type, amount, running balance); the
''' customer's balance update after it (GwCadastro cls_clientes.EditaSaldoCliente) and the receipt (ImprimirPendura) read
''' the licence file again and stop there with the code's own message.
''' </summary>
Public Class PenduraTests
    Inherits TestesMesas

    Private ReadOnly cliente As Integer = ambiente.InsereCliente("BETO", "LIMA", "1990-05-01")

    Public Overrides Sub Dispose()
        ambiente.ExcluiCliente(cliente)
        MyBase.Dispose()
    End Sub

    Private Function Lanca(operacao As OperacaoPedura, valor As String, motivo As String) As RespondeMensagens
        Dim cadastro = CType(AmbienteMesas.Global_("cadastro"), GwCadastro.Operacoes)
        cadastro.Cliente.CodigoCliente = cliente
        Using tela As New frm_pendura_debito_acerto()
            tela.operacao = operacao
            Teclas.Campo(Of GwTextComLinha)(tela, "txtValorNew").txt.Text = valor
            Teclas.Campo(Of GwTextComLinha)(tela, "txtMotivoNew").txt.Text = motivo
            Dim mensagens As New RespondeMensagens()
            Using mensagens
                tela.GravaHistorico()
                Application.DoEvents()
            End Using
            Return mensagens
        End Using
    End Function

    Private Function Penduras() As DataTable
        Return ambiente.Consulta("SELECT * FROM gw_penduras WHERE idloja=@p0 AND cod_cliente=@p1 ORDER BY id", AmbienteMesas.Loja, cliente)
    End Function

    <Fact>
    Public Sub Debito_LancaNaContaESubtraiDoSaldo()
        Dim mensagens = Lanca(OperacaoPedura.DEBITO, "25,00", "consumo no bar")
        Dim linhas = Penduras()
        Assert.True(linhas.Rows.Count = 1, mensagens.ToString() & " | " & ambiente.LogErros())
        Assert.Equal("DEBITO", CStr(linhas.Rows(0)("tipo_operacao")))
        Assert.Equal(25.0, CDbl(linhas.Rows(0)("valor_pendura")), 2)
        Assert.Equal(-25.0, CDbl(linhas.Rows(0)("saldo")), 2)
        Assert.Equal("CONSUMO NO BAR", CStr(linhas.Rows(0)("motivo")).ToUpper())
        Assert.Equal(AmbienteMesas.Operador, CInt(linhas.Rows(0)("codigo_operador")))
        ' The customer's balance (cls_clientes.EditaSaldoCliente) and the receipt read the licence file again.
        Assert.Contains(mensagens.Textos, Function(t) t.Contains(SemLicenca))
    End Sub

    <Fact>
    Public Sub Acerto_SubstituiOSaldo()
        Lanca(OperacaoPedura.DEBITO, "40,00", "consumo")
        Lanca(OperacaoPedura.ACERTO, "10,00", "acerto do mes")
        Dim linhas = Penduras()
        Assert.Equal(2, linhas.Rows.Count)
        Assert.Equal("ACERTO", CStr(linhas.Rows(1)("tipo_operacao")))
        Assert.Equal(10.0, CDbl(linhas.Rows(1)("saldo")), 2)
    End Sub

    <Fact>
    Public Sub DebitoSemMotivo_Recusa()
        Dim mensagens = Lanca(OperacaoPedura.DEBITO, "25,00", " ")
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Necessário informar o motivo"))
        Assert.Equal(0, Penduras().Rows.Count)
    End Sub
End Class
