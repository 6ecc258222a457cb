''' <summary>
''' OFFICE is 0, so an unassigned module value means OFFICE, not VENDAS.
''' </summary>
Public Enum ModuloSistemaAcesso
    OFFICE
    VENDAS
    ' Members that 019 (GwVendas) names, appended at the end
    PDV
    ' Members that 047 (GwConfiguracoes) names, appended at the end
    Principal_Desktop
End Enum
