''' <summary>
''' Tells whether receipt content comes from a file or from a variable.
''' </summary>
Public Enum TipoArquivoCupomFiscalEnum
    ARQUIVO
    VARIAVEL
End Enum
