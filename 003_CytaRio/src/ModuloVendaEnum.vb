''' <summary>
''' MESA is 0 and the default; values follow declaration order up to 5.
''' </summary>
Public Enum ModuloVendaEnum
    MESA
    BALCAO
    CARTAO
    DELIVERY
    BILHETEIRO
    ORCAMENTO
End Enum
