''' <summary>
''' Values follow position (0, 1, 2), so inserting or reordering members changes them.
''' </summary>
Public Enum OperadorEstoqueEnum
    ACERTO
    ENTRADA
    SAIDA
End Enum
