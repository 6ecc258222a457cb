''' <summary>
''' Values follow declaration order from 0; append new modules to keep numbers.
''' </summary>
Public Enum ModuloSistema
    OFFICE
    VENDAS
    MICRO_TERMINAL
    IMPRESSOR
    TABLET
    OUTROS
End Enum
