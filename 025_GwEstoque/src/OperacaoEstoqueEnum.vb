''' <summary>
''' Explicit numbers keep each member's value fixed even if the list is reordered.
''' </summary>
Public Enum OperacaoEstoqueEnum
    FECHAMENTO_CAIXA = 0
    INVENTARIO = 1
    VENDA = 2
End Enum
