''' <summary>
''' DIREITA is 0 and the default; ESQUERDA is 1, by declaration order.
''' </summary>
Public Enum PosicaoConteudo
    DIREITA
    ESQUERDA
    ' Names the callers use, appended so that the ones above keep their numbers.
    A_esquerda
    DEPOIS
    Inicio
End Enum
