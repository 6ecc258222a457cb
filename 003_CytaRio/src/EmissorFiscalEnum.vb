''' <summary>
''' Members have implicit values from 0, so an unset variable holds ECF.
''' </summary>
Public Enum EmissorFiscalEnum
    ECF
    SAT
    NFCE
    NFE
    NFSE
End Enum
