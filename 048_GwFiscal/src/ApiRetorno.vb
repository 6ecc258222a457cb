' The answer of the vendor's PDV API (gwApiPdv) to a fiscal file upload or folder request: result code and key.
Public Class ApiRetorno
    Public Property retorno As String
    Public Property chave As String
End Class
