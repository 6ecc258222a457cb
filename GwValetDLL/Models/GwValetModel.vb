Namespace Models

    ''' <summary>
    ''' The data of the ticket being handled and of who handles it; Json holds the last error text.
    ''' </summary>
    Public Class GwValetModel

        ''' <summary>Where the ticket is charged: gw_estacionamento.modulo keeps the sale module it stands for (CARTAO, MESA,
        ''' BALCAO, DELIVERY, as the parking report reads it) or, for Forma_Pagamento, the name. 019's receipt opens the
        ''' parking screen for a card as Cartao, the screen's card (GwPdv), and for the counter's table as Balcao, its table
        ''' (GwComanda).</summary>
        Public Enum ModuloSistema
            Cartao = 0
            GwPdv = 0
            Balcao = 1
            GwComanda = 1
            GwBalcao = 2
            GwDelivery = 3
            Forma_Pagamento = 4
        End Enum

        Public Property Id As Long
        Public Property IdLoja As Long
        Public Property Caixa As Long
        Public Property CodigoOperador As Long
        Public Property NomeOperador As String = ""
        Public Property CodigoGerente As Long
        Public Property NomeGerente As String = ""
        Public Property NumeroPedido As Long
        Public Property MesaCartao As Long
        Public Property Modulo As ModuloSistema = ModuloSistema.GwPdv
        Public Property FormaPagamento As String = ""
        Public Property TicketPlaca As String = ""
        Public Property CodigoCliente As Long
        Public Property NomeCompletoCliente As String = ""
        Public Property CpfCnpj As String = ""
        Public Property EmailCliente As String = ""
        Public Property NomeConvenio As String = ""
        Public Property Json As String = ""

    End Class

End Namespace
