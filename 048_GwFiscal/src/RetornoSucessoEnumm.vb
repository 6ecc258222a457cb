''' <summary>
''' Tracks an operation's outcome as waiting, succeeded or failed; AGUARDANDO is zero, the default.
''' </summary>
Public Enum RetornoSucessoEnumm
    AGUARDANDO
    SUCESSO
    ERRO
End Enum
