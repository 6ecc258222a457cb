''' <summary>
''' Holds the settings for one KDS session: the store, the cash register and sector, the operator
''' with a date and time, a default preparation time, and the options for whether, which and how
''' often a sound plays; every property simply reads or writes its backing field with no checks.
''' </summary>
Public Class cls_kds
    Private _idloja As Integer
    Private _numeroCaixa As Integer
    Private _setorKds As String
    Private _codigoOperador As Integer

    Private _nomeOperador As String
    Private _datahora As Date
    ''' <summary>
    ''' TempoPreparoPadrao returns 40 until something assigns it.
    ''' </summary>
    Private _tempoPreparoPadrao As Integer = 40
    ''' <summary>
    ''' Starts False, so no sound plays unless it is set to True.
    ''' </summary>
    Private _tocarSom As Boolean
    Private _somSelecionado As String

    ''' <summary>
    ''' Quantas vezes o som será tocado
    ''' </summary>
    Private _qtdVezesSomRepete As Integer


    Public Property IdLoja() As Integer
        Get
            Return Me._idloja
        End Get

        Set(value As Integer)
            Me._idloja = value
        End Set
    End Property

    Public Property NumeroCaixa() As Integer
        Get
            Return Me._numeroCaixa
        End Get

        Set(value As Integer)
            Me._numeroCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Public Property SetorKds() As String
        Get
            Return Me._setorKds
        End Get

        Set(value As String)
            Me._setorKds = value
        End Set
    End Property

    Public Property CodigoOperador() As Integer
        Get
            Return Me._codigoOperador
        End Get

        Set(value As Integer)
            Me._codigoOperador = value
        End Set
    End Property


    Public Property NomeOperador() As String
        Get
            Return Me._nomeOperador
        End Get

        Set(value As String)
            Me._nomeOperador = value
        End Set
    End Property


    ''' <summary>
    ''' Starts as Date.MinValue until assigned, because Date is a value type.
    ''' </summary>
    Public Property DataHora() As Date
        Get
            Return Me._datahora
        End Get

        Set(value As Date)
            Me._datahora = value
        End Set
    End Property

    Public Property TempoPreparoPadrao() As Integer

        Get
            Return Me._tempoPreparoPadrao
        End Get

        Set(value As Integer)
            ' Any integer is stored as given, including zero or a negative value.
            Me._tempoPreparoPadrao = value

        End Set
    End Property


    Public Property TocarSom() As Boolean

        Get
            Return Me._tocarSom
        End Get

        Set(value As Boolean)
            Me._tocarSom = value

        End Set
    End Property

    Public Property SomSelecionado() As String

        Get
            Return Me._somSelecionado
        End Get

        Set(value As String)
            Me._somSelecionado = value

        End Set
    End Property


    Public Property QtdVezesSomRepete() As Integer

        Get
            Return Me._qtdVezesSomRepete
        End Get

        Set(value As Integer)
            ' The value is stored even when TocarSom is False, and no link between the two is
            ' enforced.
            Me._qtdVezesSomRepete = value

        End Set
    End Property
End Class
