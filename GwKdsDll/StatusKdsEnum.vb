''' <summary>
''' The state of an order on the kitchen display, kept by name in gw_kds_pedido.status_pedido.
''' </summary>
Public Enum StatusKdsEnum
    pedente = 0
    preparando = 1
    pronto = 2
    entregue = 3
    finalizado = 4
End Enum
