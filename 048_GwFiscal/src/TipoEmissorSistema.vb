''' <summary>
''' Implicit values run 0 to 9 in this order; reordering renumbers them.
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
End Enum
