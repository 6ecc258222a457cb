''' <summary>
''' DIREITA is 0 and the default; ESQUERDA is 1, by declaration order.
''' </summary>
Public Enum PosicaoConteudo
    DIREITA
    ESQUERDA
End Enum
