''' <summary>
''' Explicit numbers keep each member's value fixed even if the list is reordered.
''' </summary>
Public Enum OperacaoEstoqueEnum
    FECHAMENTO_CAIXA = 0
    INVENTARIO = 1
    VENDA = 2
    ' The kinds that 034 and 045 pass.
    NaoDefinida = 3
    SomenteVenda = 4
    AumentaEstoque = 5
    BAIXA = 6
End Enum
