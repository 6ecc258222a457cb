''' <summary>
''' enum usado para identificar os itens do combobox sexo da tabela de cadastros de cliente e sempre usado para preencher o username integração delivery
''' </summary>
Public Enum SexoCliente
    ''' <summary>
    ''' MASCULINO is 0, so an unset value reads as MASCULINO, not NAO_INFORMAR.
    ''' </summary>
    MASCULINO
    FEMININO
    OUTRO
    NAO_INFORMAR
End Enum
