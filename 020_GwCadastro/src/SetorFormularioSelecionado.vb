''' <summary>
''' CLIENTES_PESQUISA_CRITERIO is 0, the default of an unset field; setorPesquisa is the keyboard's name for it.
''' </summary>
Public Enum SetorFormularioSelecionado
    CLIENTES_PESQUISA_CRITERIO
    setorPesquisa = CLIENTES_PESQUISA_CRITERIO
End Enum
