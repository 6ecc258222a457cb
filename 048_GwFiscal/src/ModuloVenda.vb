''' <summary>
''' Members take 0 to 6 by position, so reordering changes their integer values.
''' </summary>
Public Enum ModuloVenda
    ' 019's names of the counter's, the table's and the delivery's sale stand beside those values (placed so that Mono's
    ' ToString keeps BALCAO, MESA and DELIVERY).
    BALCAO
    GwPedidoRestaurante = BALCAO
    CARTAO
    MESA
    GwMesaRestaurante = MESA
    DELIVERY
    GwPedidoDelivery = DELIVERY
    BILHETERIA
    ORCAMENTO
    NFS
    ACOMPANHAMENTO
    ' Members that 019 (GwVendas) names, appended at the end
    Bar
    Belnonex
    Caixa
    GwCadastroDeNfce
    GwPenduraRestaurante
    GwRecebimentoMesa
    Padrao
    Restaurante
    Salao
    Tele
    VENDAS_DELIVERY
    VENDAS_RESTAURANTE
End Enum
