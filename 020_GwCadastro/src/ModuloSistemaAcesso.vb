''' <summary>
''' OFFICE is 0, so an unassigned module value means OFFICE, not VENDAS.
''' </summary>
Public Enum ModuloSistemaAcesso
    OFFICE
    VENDAS
End Enum
