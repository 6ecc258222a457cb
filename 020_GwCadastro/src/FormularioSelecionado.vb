''' <summary>
''' CLIENTES_PESQUISA is 0, so any unset field equals it; fcli is the keyboard's name for it.
''' </summary>
Public Enum FormularioSelecionado
    CLIENTES_PESQUISA
    fcli = CLIENTES_PESQUISA
End Enum
