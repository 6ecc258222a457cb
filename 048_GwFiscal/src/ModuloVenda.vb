''' <summary>
''' Members take 0 to 6 by position, so reordering changes their integer values.
''' </summary>
Public Enum ModuloVenda
    BALCAO
    CARTAO
    MESA
    DELIVERY
    BILHETERIA
    ORCAMENTO
    NFS
    ACOMPANHAMENTO
    ' Members that 019 (GwVendas) names, appended at the end
    Bar
    Belnonex
    Caixa
    GwCadastroDeNfce
    GwMesaRestaurante
    GwPedidoDelivery
    GwPedidoRestaurante
    GwPenduraRestaurante
    GwRecebimentoMesa
    Padrao
    Restaurante
    Salao
    Tele
    VENDAS_DELIVERY
    VENDAS_RESTAURANTE
End Enum
