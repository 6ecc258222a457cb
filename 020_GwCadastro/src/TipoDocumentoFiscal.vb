''' <summary>
''' The NFC-e/SAT fiscal groups are document 1 (048's SAT loads and writes them as 1), NF-e's are 2. Sat_Nfce names the
''' NFC-e/SAT groups.
''' </summary>
Public Enum TipoDocumentoFiscal
    NFCE = 1
    SAT = NFCE
    NFE = 2
    Sat_Nfce = NFCE
End Enum
