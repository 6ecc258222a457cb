''' <summary>
''' Phone-contact sectors: OPERADORES is 0 here but 2 in SetorCadastroContatoEnum, so values don't
''' convert by number.
''' </summary>
Public Enum SetorCadadstroContatoTelefonicoEnum
    OPERADORES
    FORNECEDORES
    CLIENTES
End Enum
