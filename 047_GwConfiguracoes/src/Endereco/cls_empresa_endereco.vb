' Holds one address as plain text: street, number, district and city plus latitude and longitude.
' Each value sits in a private field behind a read/write property with no checks or conversion, so
' any string, including an empty one or Nothing, is stored and returned unchanged.
Namespace Endereco
Public Class cls_empresa_endereco

    Private _endereco As String
    Public Property Endereco As String
        Get
            Return _endereco
        End Get
        Set(value As String)
            _endereco = value
        End Set
    End Property

    Private _numero As String
    Public Property Numero As String
        Get
            Return _numero
        End Get
        Set(value As String)
            _numero = value
        End Set
    End Property

    Private _bairro As String
    Public Property Bairro As String
        Get
            Return _bairro
        End Get
        Set(value As String)
            _bairro = value
        End Set
    End Property

    Private _cidade As String
    Public Property Cidade As String
        Get
            Return _cidade
        End Get
        Set(value As String)
            _cidade = value
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are kept as text, so any parsing or range checking of latitude, and of longitude
    ''' below, is left to the code that reads them.
    ''' </summary>
    Private _latitude As String
    Public Property Latitude As String
        Get
            Return _latitude
        End Get
        Set(value As String)
            _latitude = value
        End Set
    End Property

    Private _longitude As String
    Public Property Longitude As String
        Get
            Return _longitude
        End Get
        Set(value As String)
            _longitude = value
        End Set
    End Property

End Class
End Namespace
