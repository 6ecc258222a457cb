''' <summary>
''' NFCE is 0, SAT is 1 and NFE is 2; unset fields hold NFCE. Sat_Nfce names the NFC-e/SAT fiscal groups (NFCE).
''' </summary>
Public Enum TipoDocumentoFiscal
    NFCE
    SAT
    NFE
    Sat_Nfce = NFCE
End Enum
