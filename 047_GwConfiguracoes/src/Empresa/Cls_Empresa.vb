' Holds a store's data: its id, trade name, legal name and cash register number. Each property is
' plain get/set storage with no validation. Every instance also creates its own address object
' through a public field, so the address is never Nothing unless a caller replaces it.
Imports GwConfiguracoes.Endereco

Namespace Empresa
Public Class cls_empresa
    Private _idLoja As Double
    Private _fantasia As String
    Private _razaoSocial As String
    Private _numeroCaixa As Double
    Public Property NumeroCaixa As Double
        Get
            Return _numeroCaixa
        End Get
        Set(value As Double)
            _numeroCaixa = value
        End Set
    End Property
    ''' <summary>
    ''' This is a public field rather than a property. It is created at construction, so callers can
    ''' set the address members directly.
    ''' </summary>
    Public Endereco As New GwConfiguracoes.Endereco.cls_empresa_endereco
    Public Property RazaoSocial() As String
        Get
            RazaoSocial = _razaoSocial
        End Get
        Set(ByVal value As String)
            _razaoSocial = value
        End Set
    End Property

    Public Property Fantasia() As String
        Get
            Fantasia = _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property

    Public Property IdLoja() As Double
        Get
            IdLoja = _idLoja
        End Get
        Set(ByVal value As Double)
            _idLoja = value
        End Set
    End Property
End Class
End Namespace
