''' <summary>
''' Declares the integer choices the printing code works with: printer model, serial parity,
''' connection type, configured sector, printer state, QR code data type and the origin of a print
''' request, each numbered from zero without gaps.
''' </summary>
Public Enum ModeloDisponivel
    Bematech = 0
    Epson = 1
    Daruma = 2
    Elgin = 3
    Generica = 4
End Enum

Public Enum SerialParity
    Even = 0
    Odd = 1
    Mark = 2
    Space = 3
    Nenhum = 4
End Enum
Public Enum TipoConexao
    USB = 0
    COM = 1
    TCPIP = 2
End Enum

Public Enum SetorConfigimpressao
    CAIXA = 0
    PRODUCAO = 1
    BOQUETA = 2
    EXPEDICAO = 3
End Enum

''' <summary>
''' Returned by ImpressoraGeral.BematechStatus, which maps raw status codes onto these members;
''' several codes share OffLine, and unknown ones give NaoIdentificado.
''' </summary>
Public Enum StatusImpressoraGeral
    ErroComunicacao = 0
    ImpressoraPoucoPapel = 1
    TampaAberta = 2
    OnLine = 3
    ImpressoraSemPapel = 4
    NaoIdentificado = 5
    OffLine = 6
End Enum

Public Enum TipoQrCode
    Numero = 0
    Alfanumerico = 1
    Binario = 2
    Kanji = 3
End Enum

Public Enum SetorImpressaoSolicitacao
    ImpressaoGeralSistema = 0
    ExcluirProduto = 1
    PagamentoRetirada = 2
    TrocoExtra = 3
    GavetaDinheiro = 4
    Delivery = 5
    Mesa = 6
    Balcao = 7
    Cartao = 8
    PaginaTeste = 9
    Cancelamento = 10
    Pedido = 11
    Expedicao = 12
    FechamentoCaixa = 13
    Boqueta = 14
    Conta = 15
End Enum
