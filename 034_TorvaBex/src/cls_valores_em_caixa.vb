''' <summary>
''' Holds eleven amounts, each in a private Double behind a read-write property that stores and
''' returns the value without checks, so negative or any other numbers pass through. The class
''' calculates nothing: TotalBruto and Liquido are stored like the other amounts, so whoever fills
''' the object must keep them consistent. Every field starts at 0, and Pendura then reads back as
''' "0". Pendura alone is exposed as a String over a Double. Its setter converts with CDbl, which
''' follows the current culture and throws on non-numeric or empty text. Its getter formats with
''' CStr, so setting "10" stores 10 and reads back "10".
''' </summary>
Public Class cls_valores_em_caixa

#Region "Atributos"
    Private _dinheiro As Double
    Private _cheque As Double
    Private _cartao As Double
    Private _ticket As Double
    Private _pendura As Double
    Private _cortesia As Double
    Private _pagamento As Double
    Private _retirada As Double
    Private _totalBruto As Double
    Private _liquido As Double
    Private _repique As Double
#End Region

#Region "Propriedades"
    Public Property Repique As Double
        Get
            Return _repique
        End Get
        Set(value As Double)
            _repique = value
        End Set
    End Property
    Public Property Liquido As Double
        Get
            Return _liquido
        End Get
        Set(value As Double)
            _liquido = value
        End Set
    End Property
    Public Property TotalBruto As Double
        Get
            Return _totalBruto
        End Get
        Set(value As Double)
            _totalBruto = value
        End Set
    End Property
    Public Property Retirada As Double
        Get
            Return _retirada
        End Get
        Set(value As Double)
            _retirada = value
        End Set
    End Property
    Public Property Pagamento As Double
        Get
            Return _pagamento
        End Get
        Set(value As Double)
            _pagamento = value
        End Set
    End Property
    Public Property Cortesia As Double
        Get
            Return _cortesia
        End Get
        Set(value As Double)
            _cortesia = value
        End Set
    End Property
    Public Property Pendura As String
        Get
            Return CStr(_pendura)
        End Get
        Set(value As String)
            _pendura = CDbl(value)
        End Set
    End Property
    Public Property Ticket As Double
        Get
            Return _ticket
        End Get
        Set(value As Double)
            _ticket = value
        End Set
    End Property
    Public Property Cartao As Double
        Get
            Return _cartao
        End Get
        Set(value As Double)
            _cartao = value
        End Set
    End Property
    Public Property Cheque As Double
        Get
            Return _cheque
        End Get
        Set(value As Double)
            _cheque = value
        End Set
    End Property
    Public Property Dinheiro As Double
        Get
            Return _dinheiro
        End Get
        Set(value As Double)
            _dinheiro = value
        End Set
    End Property
#End Region

End Class
