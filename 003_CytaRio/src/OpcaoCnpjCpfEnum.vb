''' <summary>
''' CNPJ is 0, so an unset variable means CNPJ, not CPF.
''' </summary>
Public Enum OpcaoCnpjCpfEnum
    CNPJ
    CPF
End Enum
