''' <summary>
''' Implicit values run 0 to 6 in this order; reordering renumbers them.
''' </summary>
Public Enum TipoEmissorSistema
    ECF
    NFCE
    NFE
    SAT
    CONTINGENCIA
    NFS
    TODOS
End Enum
