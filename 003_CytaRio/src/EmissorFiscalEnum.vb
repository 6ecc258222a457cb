''' <summary>
''' Members have implicit values from 0, so an unset variable holds ECF.
''' </summary>
Public Enum EmissorFiscalEnum
    ECF
    SAT
    NFCE
    NFE
    NFSE
    ' Names the callers use, appended so that the ones above keep their numbers.
    DFE
    GWWEB
    NFS
End Enum
