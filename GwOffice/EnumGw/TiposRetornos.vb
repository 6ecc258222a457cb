Namespace EnumGw

    ''' <summary>
    ''' The status that the provider's API puts in retorno.status.
    ''' </summary>
    Public Enum TiposRetornos
        Sucesso = 0
        Erro = 1
        PROVEDOR_ERRO = 1
    End Enum

End Namespace
