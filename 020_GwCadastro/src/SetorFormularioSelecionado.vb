''' <summary>
''' The only member, CLIENTES_PESQUISA_CRITERIO, is 0, the default of an unset field.
''' </summary>
Public Enum SetorFormularioSelecionado
    CLIENTES_PESQUISA_CRITERIO
End Enum
