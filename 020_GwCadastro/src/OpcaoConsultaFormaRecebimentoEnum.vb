''' <summary>
''' DESCRICAO is 0, the default; ID is 1 and names an option, not a key.
''' </summary>
Public Enum OpcaoConsultaFormaRecebimentoEnum
    DESCRICAO
    ID
    IFOOD
    CODIGO_APP_EXTERNO
    ' Members that 019 (GwVendas) names, appended at the end; PorId is the ID search under 019's name
    UmRegistro
    PorId = ID
End Enum
