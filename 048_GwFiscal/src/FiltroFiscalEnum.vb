''' <summary>
''' dataFiscal is 0, so an unset filter reads as dataFiscal; ToString keeps lower-case names.
''' </summary>
Public Enum FiltroFiscalEnum
    dataFiscal
    dataCaixa
    numeroPedido
    numeroCupom
    chave
    idRegistro
    dataFiscalTipo
    arquivosFiscais
    ' Members that 019 (GwVendas) names, appended at the end
    Data
End Enum
