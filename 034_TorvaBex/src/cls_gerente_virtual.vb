' Holds the state of one virtual manager session as plain properties: the system module, order and
' control numbers, table, status, operator code and name, base date and opening number. Each
' property only reads and writes its own private field. There is no validation, no default beyond
' the type defaults and no order between setters, so callers fill it in and pass it on as a data
' carrier.
Imports MireVel
Imports MireVel.Configuracao
Public Class cls_gerente_virtual
    Private _modulo As ModuloSistema
    Private _numeroPedido As Integer
    Private _numeroControle As Integer
    Private _mesa As Integer
    Private _status As StatusGerenteVirtualEnum
    Private _codigoOperador As Integer
    Private _nomeOperador As String
    Private _dataBase As Date
    ''' <summary>
    ''' Kept as Long, unlike the other numeric identifiers here, which are Integer, so
    ''' NumeroAbertura must be read into a variable that can hold a Long.
    ''' </summary>
    Private _numeroAbertura As Long
    Public Property DataBase As Date
        Get
            Return _dataBase
        End Get
        Set(value As Date)
            _dataBase = value
        End Set
    End Property
    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property
    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property
    ''' <summary>
    ''' No transition rules are enforced; any StatusGerenteVirtualEnum value is stored as given,
    ''' even one set out of sequence.
    ''' </summary>
    Public Property Status As StatusGerenteVirtualEnum
        Get
            Return _status
        End Get
        Set(value As StatusGerenteVirtualEnum)
            _status = value
        End Set
    End Property
    Public Property Mesa As Integer
        Get
            Return _mesa
        End Get
        Set(value As Integer)
            _mesa = value

        End Set
    End Property
    Public Property NumeroControle As Integer
        Get
            Return _numeroControle
        End Get
        Set(value As Integer)
            _numeroControle = value
        End Set
    End Property
    Public Property NumeroPedido As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            _numeroPedido = value
        End Set
    End Property
    Public Property Modulo As ModuloSistema
        Get
            Return _modulo
        End Get
        Set(value As ModuloSistema)
            _modulo = value

        End Set
    End Property
    Public Property NumeroAbertura As Long
        Get
            Return _numeroAbertura
        End Get
        Set(value As Long)
            _numeroAbertura = value
        End Set
    End Property
End Class
