''' <summary>
''' The only member, CLIENTES_PESQUISA, is 0, so any unset field equals it.
''' </summary>
Public Enum FormularioSelecionado
    CLIENTES_PESQUISA
End Enum
