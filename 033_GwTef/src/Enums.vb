''' <summary>
''' Identifies the TEF provider, the operation the manager form runs, the connection type and the
''' fiscal document type. Values are stored as integers, so their order matters.
''' </summary>
Public Enum ModeloTef As Integer
    SOFTWARE_EXPRESS = 0
    PAYGO = 1
    DESTAXA = 2
    REDE = 3
    GERTEC = 4
End Enum

Public Enum OperacaoTefEnum As Integer
    VENDA = 0
    VENDA_AVULSA = 1
    ATIVACAO = 2
    ADM = 3
    ABERTURA_SISTEMA = 4
    Cancelamento = 5
    ' Members that 019 (GwVendas) names, appended at the end
    Autorizacao
End Enum

Public Enum TipoConexao As Integer
    DLL = 0
    DIAL = 1
End Enum

Public Enum TipoDocumentoFiscalEmitido As Integer
    ECF = 0
    NFCE = 1
    SAT = 2
End Enum
