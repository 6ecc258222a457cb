''' <summary>
''' Contact sectors: CLIENTES is 0 and OPERADORES 2, the reverse of the phone-contact enum's order.
''' </summary>
Public Enum SetorCadastroContatoEnum
    CLIENTES
    FORNECEDORES
    OPERADORES
End Enum
