''' <summary>
''' PORCENTAGEM is 0, so an unset operator reads as a percentage.
''' </summary>
Public Enum OpcaoOperadorCalculo
    PORCENTAGEM
    REAL
End Enum
