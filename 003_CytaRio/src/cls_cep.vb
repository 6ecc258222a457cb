''' <summary>
''' Plain data holder for postal-code (CEP) address fields such as street, district, city and state,
''' with no behaviour of its own.
''' </summary>
Public Class cls_cep
    Public Property cep As String
    Public Property logradouro As String
    Public Property complemento As String
    Public Property bairro As String
    Public Property localidade As String
    Public Property uf As String
    Public Property unidade As String
    Public Property ibge As String
    Public Property gia As String
End Class
