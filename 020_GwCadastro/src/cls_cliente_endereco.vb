''' <summary>
''' One address of a customer (gw_clientes_endereco); the active one is copied to gw_clientes.
''' </summary>
Public Class cls_cliente_endereco

    Public Property IdEndereco As Integer

    Public Property Cep As String

    Public Property Endereco As String

    Public Property Numero As String

    Public Property Complemento As String

    Public Property Referencia As String

    Public Property Bairro As String

    Public Property Cidade As String

    Public Property Estado As String

    Public Property Uf As String

    Public Property CodigoMunicipio As String

    Public Property Regiao As String

    ''' <summary>
    ''' Each address has its own fee, separate from the customer-level valortaxa that the loader
    ''' reads from the main row.
    ''' </summary>
    Public Property ValorTaxaEntrega As Double

    Public Property Latitude As String

    Public Property Longitude As String

    Public Property Distancia As Double

    Public Property DistanciaTexto As String

    ''' <summary>
    ''' The loader in cls_clientes reads the active address fields from the gw_clientes row itself,
    ''' not from this list, and always sets the active flag to True alongside them.
    ''' </summary>
    Public Property Ativo As Boolean

End Class
