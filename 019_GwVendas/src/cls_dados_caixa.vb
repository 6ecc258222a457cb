''' <summary>
''' Carries caixa session state as plain properties over private backing fields, with no validation
''' or logic. The full operator name is stored on its own, so setting the name or surname does not
''' update it, and callers must keep the three consistent.
''' </summary>
Public Class cls_dados_caixa

    ''' <summary>
    ''' This starts at the enum's zero value until a caller assigns it.
    ''' </summary>
    Private _moduloSelecionadoListagem As TorvaBex.ModuloCaixaSelecionado
    Public Property ModuloSelecionadoListagem As TorvaBex.ModuloCaixaSelecionado
        Get
            Return _moduloSelecionadoListagem
        End Get
        Set(value As TorvaBex.ModuloCaixaSelecionado)
            _moduloSelecionadoListagem = value
        End Set
    End Property

    Private _moduloOperacao As GwEnum.ModuloOperacao
    Public Property ModuloOperacao As GwEnum.ModuloOperacao
        Get
            Return _moduloOperacao
        End Get
        Set(value As GwEnum.ModuloOperacao)
            _moduloOperacao = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 until set, so 0 cannot be told apart from an unassigned operator code.
    ''' </summary>
    Private _codigoOperadorCaixa As Integer
    Public Property CodigoOperadorCaixa As Integer
        Get
            Return _codigoOperadorCaixa
        End Get
        Set(value As Integer)
            _codigoOperadorCaixa = value
        End Set
    End Property

    ''' <summary>
    ''' String fields in this class stay Nothing until assigned, so readers should expect Nothing as
    ''' well as empty text.
    ''' </summary>
    Private _nomeOperadorCaixa As String
    Public Property NomeOperadorCaixa As String
        Get
            Return _nomeOperadorCaixa
        End Get
        Set(value As String)
            _nomeOperadorCaixa = value
        End Set
    End Property

    Private _sobreNomeOperadorCaixa As String
    Public Property SobreNomeOperadorCaixa As String
        Get
            Return _sobreNomeOperadorCaixa
        End Get
        Set(value As String)
            _sobreNomeOperadorCaixa = value
        End Set
    End Property

    Private _nomeCompletoOperadorCaixa As String
    Public Property NomeCompletoOperadorCaixa As String
        Get
            Return _nomeCompletoOperadorCaixa
        End Get
        Set(value As String)
            _nomeCompletoOperadorCaixa = value
        End Set
    End Property

    Private _perfilCaixa As String
    Public Property PerfilCaixa As String
        Get
            Return _perfilCaixa
        End Get
        Set(value As String)
            _perfilCaixa = value
        End Set
    End Property

End Class
