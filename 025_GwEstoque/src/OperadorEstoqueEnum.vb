''' <summary>
''' Values follow position (0, 1, 2), so inserting or reordering members changes them.
''' </summary>
Public Enum OperadorEstoqueEnum
    ACERTO
    ENTRADA
    SAIDA
    ' The names that 034 passes: Pos and IdOperador follow on; SUBTRACAO and MENOS are SAIDA.
    Pos
    IdOperador
    SUBTRACAO = SAIDA
    MENOS = SAIDA
End Enum
