''' <summary>
''' Holds one client phone: area code, number, extension, active flag.
''' </summary>
Public Class cls_cliente_telefone

    Public Property Ddd As String

    Public Property Telefone As String

    Public Property Ramal As String

    Public Property Ativo As Boolean

End Class
