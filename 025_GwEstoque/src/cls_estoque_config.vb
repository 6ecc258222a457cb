''' <summary>
''' Carries the data of one stock movement between callers. This covers which product and quantity,
''' who made the movement, when, what kind of operation it was and in which direction, plus store,
''' sector, order, attendant and value details. Every property only stores and returns its own
''' private field, with no checks or derived values, so any rule on the data belongs to the code
''' that fills or reads it. Fields never set keep their defaults: zero for numbers and enums,
''' Nothing for strings, and Date.MinValue for the date.
''' </summary>
Public Class cls_estoque_config
    Private _codigoProduto As [Decimal]
    Private _quantidadeVenda As [Decimal]
    Private _codigoOperador As Integer
    Private _nomeOperadorCompleto As String

    ''' <summary>
    ''' Kept as a Date although DataEstoque exposes it as String, so every get and set goes through
    ''' an implicit Date/String conversion.
    ''' </summary>
    Private _dataEstoque As Date
    ''' <summary>
    ''' When never set, this holds 0, which is FECHAMENTO_CAIXA, so a movement without an explicit
    ''' kind reads as that one.
    ''' </summary>
    Private _operacaoEstoque As OperacaoEstoqueEnum
    Private _numeroOperacao As Integer
    ''' <summary>
    ''' When never set, this holds 0, which is ACERTO.
    ''' </summary>
    Private _operadorEstoque As OperadorEstoqueEnum
    Private _setorEstoque As String
    Private _idLoja As Integer
    Private _descricaoOperacao As String

    Private _codigoProdutoPrincipal As [Decimal]
    Private _qtdProdutoPrincipal As [Decimal]
    Private _numeroPedido As Integer
    Private _totalProdutoPrincipal As [Decimal]
    Private _codigoAtendente As Integer
    Private _nomeAtendente As String
    Private _periodo As String
    Private _modulo As String
    Private _valorOperacao As [Decimal]
    Private _id As Long


    Public Property Id() As Long
        Get
            Return _id
        End Get
        Set(value As Long)
            Me._id = value
        End Set
    End Property

    Public Property ValorOperacao() As [Decimal]
        Get
            Return _valorOperacao
        End Get
        Set(value As [Decimal])
            Me._valorOperacao = value
        End Set
    End Property

    Public Property Modulo() As String
        Get
            Return _modulo
        End Get
        Set(value As String)
            Me._modulo = value
        End Set
    End Property

    Public Property Periodo() As String
        Get
            Return _periodo
        End Get
        Set(value As String)
            Me._periodo = value
        End Set
    End Property

    Public Property NomeAtendente() As String
        Get
            Return _nomeAtendente
        End Get
        Set(value As String)
            Me._nomeAtendente = value
        End Set
    End Property

    Public Property CodigoAtendente() As Integer
        Get
            Return _codigoAtendente
        End Get
        Set(value As Integer)
            Me._codigoAtendente = value
        End Set
    End Property

    Public Property TotalProdutoPrincipal() As [Decimal]
        Get
            Return _totalProdutoPrincipal
        End Get
        Set(value As [Decimal])
            Me._totalProdutoPrincipal = value
        End Set
    End Property

    Public Property NumeroPedido() As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            Me._numeroPedido = value
        End Set
    End Property

    Public Property QtdProdutoPrincipal() As [Decimal]
        Get
            Return _qtdProdutoPrincipal
        End Get
        Set(value As [Decimal])
            Me._qtdProdutoPrincipal = value
        End Set
    End Property

    Public Property CodigoProdutoPrincipal() As [Decimal]
        Get
            Return _codigoProdutoPrincipal
        End Get
        Set(value As [Decimal])
            Me._codigoProdutoPrincipal = value
        End Set
    End Property

    Public Property DescricaoOperacao() As String
        Get
            Return _descricaoOperacao
        End Get
        Set(value As String)
            Me._descricaoOperacao = value
        End Set
    End Property

    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            Me._idLoja = value
        End Set
    End Property

    Public Property SetorEstoque() As String
        Get
            Return _setorEstoque
        End Get
        Set(value As String)
            Me._setorEstoque = value
        End Set
    End Property


    ''' <summary>
    ''' Aliases share values with the base members. Assigning Pos, SUBTRACAO or MENOS stores 2, the
    ''' same as SAIDA, and IdOperador stores 1, like ENTRADA. The getter therefore cannot tell which
    ''' name the caller used.
    ''' </summary>
    Public Property OperadorEstoque() As OperadorEstoqueEnum
        Get
            Return _operadorEstoque
        End Get
        Set(value As OperadorEstoqueEnum)
            Me._operadorEstoque = value
        End Set
    End Property

    Public Property NumeroOperacao() As Integer
        Get
            Return _numeroOperacao
        End Get
        Set(value As Integer)
            Me._numeroOperacao = value
        End Set
    End Property

    Public Property OperacaoEstoque() As OperacaoEstoqueEnum
        Get
            Return _operacaoEstoque
        End Get
        Set(value As OperacaoEstoqueEnum)
            Me._operacaoEstoque = value
        End Set
    End Property

    ''' <summary>
    ''' Setting parses the text into the Date field using the current culture and throws
    ''' InvalidCastException when the text cannot be read as a date. Getting formats the stored Date
    ''' back to text in the same culture, so an unset instance returns the text of Date.MinValue.
    ''' </summary>
    Public Property DataEstoque() As String
        Get
            Return _dataEstoque
        End Get
        Set(value As String)
            Me._dataEstoque = value
        End Set
    End Property

    Public Property NomeOperadorCompleto() As String
        Get
            Return _nomeOperadorCompleto
        End Get
        Set(value As String)
            Me._nomeOperadorCompleto = value
        End Set
    End Property

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            Me._codigoOperador = value
        End Set
    End Property

    ''' <summary>
    ''' There is no sign or range check, so a negative or zero quantity is stored exactly as given.
    ''' </summary>
    Public Property QuantidadeVenda() As [Decimal]
        Get
            Return _quantidadeVenda
        End Get
        Set(value As [Decimal])
            Me._quantidadeVenda = value
        End Set
    End Property

    ''' <summary>
    ''' Product codes are Decimal, so a fractional value is stored unchanged; nothing here rounds or
    ''' rejects it.
    ''' </summary>
    Public Property CodigoProduto() As [Decimal]
        Get
            Return _codigoProduto
        End Get
        Set(value As [Decimal])
            Me._codigoProduto = value
        End Set
    End Property
End Class
