' Runs the emitter's private DocIdentificacao by reflection against the order rows a test has just
' written, then checks the NotaFiscal it fills. Identifica builds a fresh emitter, runs
' Inicializar on it, and passes an empty note plus NFC-e delivery parameters for the given order
' number. Each test must therefore insert its gw_vendas rows before calling Identifica. One test
' proves a stored order yields model NFC-e with natOp "VENDA", and the other that an unknown
' number is refused.
Imports GwEnum.Enuns
Imports GwFiscal
Imports Xunit

''' <summary>The NFC-e's identification for a delivery order with no table: the order is read by its number (store 9481).</summary>
Public Class IdentificacaoDeliveryTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so every test gets its own environment, released in
    ''' Dispose.
    ''' </summary>
    Private ReadOnly ambiente As New AmbienteFiscal()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    Private Function Identifica(numeroPedido As Long) As ACBrLib.NFe.NotaFiscal
        Dim fiscal = ambiente.NovoEmissor()
        fiscal.Inicializar()
        Dim nota As New ACBrLib.NFe.NotaFiscal
        Dim parametros As New cls_fiscal_parametro With {.IdLoja = AmbienteFiscal.Loja, .NumeroPedido = numeroPedido, .Modulo = ModuloVenda.DELIVERY,
                                                         .ModuloFiscal = TipoEmissorSistema.NFCE, .CodigoOperador = 1, .NomeOperador = "CAIXA", .NumeroCaixa = AmbienteFiscal.NumeroCaixa}
        Try
            ' Invoke wraps whatever the method throws in TargetInvocationException.
            GetType(GwFiscal.Emissor.Funcoes).GetMethod("DocIdentificacao", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fiscal, {nota, parametros})
        Catch ex As Reflection.TargetInvocationException
            ' Rethrowing the inner exception lets Assert.Throws(Of Exception) see the original;
            ' that assertion needs the exact type System.Exception, not a subclass.
            Throw ex.InnerException
        End Try
        Return nota
    End Function

    <Fact>
    Public Sub DocIdentificacaoNfce_DeliverySemMesa_PedidoLidoPeloNumero()
        ' Table 0 and module DELIVERY, neither deleted (excluido 0) nor settled (baixa 0), so
        ' order 531 can only be found by its number.
        ambiente.Consulta("INSERT INTO gw_vendas (idloja, numero_pedido, mesa, modulo, codigo_produto, descricao_produto, quantidade, total, excluido, baixa) " &
                          "VALUES (@p0, 531, 0, 'DELIVERY', 1, 'PIZZA', 1, 42.5, 0, 0)", AmbienteFiscal.Loja)

        Dim nota = Identifica(531)

        Assert.Equal(ACBrLib.Core.NFe.ModeloNFe.moNFCe, nota.Identificacao.modelo)
        Assert.Equal("VENDA", nota.Identificacao.natOp)
    End Sub

    <Fact>
    Public Sub DocIdentificacaoNfce_DeliveryQueNaoExiste_Recusado()
        ' No row was written for 532, so the lookup finds nothing and the error message is
        ' compared.
        Dim erro = Assert.Throws(Of Exception)(Function() Identifica(532))

        Assert.Equal("Mesa/Cartão não foi encontrado!", erro.Message)
    End Sub

End Class
