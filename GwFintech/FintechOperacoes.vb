' Stand-in for the fintech payment services (outside servers that are not rebuilt): it sends no request and changes nothing.
Namespace FintechOperacoes

    ''' <summary>
    ''' The fintech payment requests and cancellations of one order.
    ''' </summary>
    Public Class Funcoes

        Public ReadOnly Property NumeroPedido As Long

        Public Sub New(numeroPedido As Long)
            Me.NumeroPedido = numeroPedido
        End Sub

        ''' <summary>Sends the order's payment requests to the fintech services; none is reachable here.</summary>
        Public Function RequisicaoPagamentoAsync() As Task
            Return Task.FromResult(0)
        End Function

        ''' <summary>Cancels the order's requests at every fintech service; none is reachable here.</summary>
        Public Sub CancelamentoGeralFintechs()
        End Sub

    End Class

End Namespace
