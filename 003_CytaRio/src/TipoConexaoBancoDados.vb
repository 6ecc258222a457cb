''' <summary>
''' SERVIDOR is 0, so an unset variable means SERVIDOR, not LOCAL.
''' </summary>
Public Enum TipoConexaoBancoDados
    SERVIDOR
    LOCAL
End Enum
