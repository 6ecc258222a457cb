''' <summary>
''' The sale sector that a till names in its request (setorVenda=MESA, CARTAO, BALCAO, DELIVERY or BILHETERIA).
''' </summary>
Public Enum SetorVendaEnum
    MESA
    CARTAO
    BALCAO
    DELIVERY
    BILHETERIA
End Enum
