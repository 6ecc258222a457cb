''' <summary>
''' NFCE is 0, SAT is 1 and NFE is 2; unset fields hold NFCE.
''' </summary>
Public Enum TipoDocumentoFiscal
    NFCE
    SAT
    NFE
End Enum
