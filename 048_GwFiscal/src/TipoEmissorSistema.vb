''' <summary>
''' Implicit values run 0 to 11 in this order; reordering renumbers them.
''' </summary>
Public Enum TipoEmissorSistema
    ECF
    NFCE
    NFE
    SAT
    CONTINGENCIA
    NFS
    TODOS
    SAT_EXTERNO
    CFE_BRAZTECH
    BEMATECH
    ' Members that 019 (GwVendas) names, appended at the end
    EcfComum
    SatEcf
    ' Members that 047 (GwConfiguracoes) names, appended at the end
    gwVenda
    gwNFSe
End Enum
