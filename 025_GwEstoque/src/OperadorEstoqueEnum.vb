''' <summary>
''' Values follow position (0, 1, 2), so inserting or reordering members changes them.
''' </summary>
Public Enum OperadorEstoqueEnum
    ACERTO
    ENTRADA
    SAIDA
    ' The names that 034 passes: Pos (its sales write-off) and SUBTRACAO and MENOS are SAIDA; IdOperador (its
    ' stock return, AumentaEstoque) is ENTRADA.
    Pos = SAIDA
    IdOperador = ENTRADA
    SUBTRACAO = SAIDA
    MENOS = SAIDA
End Enum
