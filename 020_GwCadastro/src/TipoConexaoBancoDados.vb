''' <summary>
''' SERVIDOR is 0, so an unassigned connection type means SERVIDOR.
''' </summary>
Public Enum TipoConexaoBancoDados
    SERVIDOR
    LOCAL
End Enum
