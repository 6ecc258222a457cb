''' <summary>
''' Data of one issued receipt and of its cancellation. Unset Date fields hold Date.MinValue and the
''' total holds 0, so "not set" cannot be detected by checking for Nothing.
''' </summary>
Public Class cls_dados_cupom_fiscal

    ''' <summary>
    ''' String fields start as Nothing rather than an empty string, so code reading an unset number
    ''' must handle Nothing.
    ''' </summary>
    Private _numeroSerieCupom As String
    Private _numeroCupom As String
    Private _numeroSerieEquipamento As String
    ''' <summary>
    ''' Decimal keeps the receipt total exact, with no binary rounding of cents.
    ''' </summary>
    Private _totalCupomFiscal As Decimal
    Private _dataHoraEmissor As Date
    Private _numeroCupomCancelado As String
    Private _numeroChaveCupom As String
    Private _numeroChaveCancelamento As String
    ''' <summary>
    ''' This field, _numeroCupomCancelado and _numeroChaveCancelamento hold the cancellation data;
    ''' nothing in the class ties them to each other or to the receipt fields.
    ''' </summary>
    Private _dataCancelamento As Date

    ''' <summary>
    ''' Every setter stores the value as given, with no checks, so no check against DataHoraEmissor
    ''' is made here.
    ''' </summary>
    Public Property DataCancelamento() As Date
        Get
            Return _dataCancelamento
        End Get
        Set(value As Date)
            _dataCancelamento = value
        End Set
    End Property

    Public Property NumeroChaveCancelamento() As String
        Get
            Return _numeroChaveCancelamento
        End Get
        Set(value As String)
            _numeroChaveCancelamento = value
        End Set
    End Property

    Public Property NumeroChaveCupom() As String
        Get
            Return _numeroChaveCupom
        End Get
        Set(value As String)
            _numeroChaveCupom = value
        End Set
    End Property

    Public Property NumeroCupomCancelado() As String
        Get
            Return _numeroCupomCancelado
        End Get
        Set(value As String)
            _numeroCupomCancelado = value
        End Set
    End Property

    ''' <summary>
    ''' The Date is stored as passed, so its Kind and time of day are kept unchanged.
    ''' </summary>
    Public Property DataHoraEmissor() As Date
        Get
            Return _dataHoraEmissor
        End Get
        Set(value As Date)
            _dataHoraEmissor = value
        End Set
    End Property

    ''' <summary>
    ''' Any Decimal is accepted, negative included; a real zero total cannot be told from the unset
    ''' default.
    ''' </summary>
    Public Property TotalCupomFiscal() As Decimal
        Get
            Return _totalCupomFiscal
        End Get
        Set(value As Decimal)
            _totalCupomFiscal = value
        End Set
    End Property

    Public Property NumeroSerieEquipamento() As String
        Get
            Return _numeroSerieEquipamento
        End Get
        Set(value As String)
            _numeroSerieEquipamento = value
        End Set
    End Property

    Public Property NumeroCupom() As String
        Get
            Return _numeroCupom
        End Get
        Set(value As String)
            _numeroCupom = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored string itself; sharing it is harmless because .NET strings are
    ''' immutable.
    ''' </summary>
    Public Property NumeroSerieCupom() As String
        Get
            Return _numeroSerieCupom
        End Get
        Set(value As String)
            _numeroSerieCupom = value
        End Set
    End Property

End Class
