' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    Public Class gw_fornecedores
        Public Property id As Long
        Public Property idloja As Long
        Public Property codigo As Long
        Public Property cnpj As String
        Public Property ie As String
        Public Property razao As String
        Public Property fantasia As String
        Public Property telefone_empresa As String
        Public Property telefone_compras As String
        Public Property email_empresa As String
        Public Property data_cadastro As Date
        Public Property cep As String
        Public Property endereco As String
        Public Property numero As String
        Public Property complemento As String
        Public Property bairro As String
        Public Property cidade As String
        Public Property estado As String
        Public Property codigo_municipio As String
        Public Property site As String
    End Class

End Namespace
