''' <summary>
''' Login keyboard fields: CODIGO is 0, the default of an unset field, and SENHA is 1.
''' </summary>
Public Enum SetorTecladoLogin
    CODIGO
    SENHA
End Enum
