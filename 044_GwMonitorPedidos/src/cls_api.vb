''' <summary>
''' Holds company and store records as plain string properties, with no checks or behaviour, so
''' identifiers, the CNPJ and the phone number are all kept as text.
''' </summary>
Public Class cls_api_empresa
    Public Property idloja As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property cnpj As String
    Public Property fantasia As String
    Public Property razao As String
    Public Property contato As String
    Public Property telefone As String
    Public Property email As String
End Class

Public Class cls_api_lojas
    Public Property idloja As String
    Public Property idloja_empresa As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property fantasia As String
    Public Property razao As String
    Public Property chave As String
End Class

''' <summary>
''' Two-field reply holder: retorno and chave are stored exactly as assigned and are never checked.
''' </summary>
Public Class ApiRetorno
    Public Property retorno As String
    Public Property chave As String

End Class
