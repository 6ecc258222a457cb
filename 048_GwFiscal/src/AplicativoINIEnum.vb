''' <summary>
''' Identifies which application, web manager or printer, an INI setting belongs to.
''' </summary>
Public Enum AplicativoINIEnum
    GERENCIADOR_WEB
    IMPRESSOR
End Enum
