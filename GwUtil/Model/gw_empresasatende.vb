' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class gw_empresasatende
        Public Property idloja As Long
        Public Property fantasia As String
        Public Property razao As String
        Public Property cep As String
        Public Property endereco As String
        Public Property numero As String
        Public Property complemento As String
        Public Property referencia As String
        Public Property bairro As String
        Public Property cidade As String
        Public Property estado As String
        Public Property uf As String
        Public Property contato As String
        Public Property telefone As String
        Public Property celular As String
        Public Property email As String
        Public Property site As String
        Public Property ie As String
        Public Property cnpj As String
        Public Property latlng As String
        Public Property regime As String
    End Class

End Namespace
