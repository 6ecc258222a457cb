''' <summary>
''' Plain containers for request and operator strings; identificacao bundles one such record with a
''' company object and a list of stores.
''' </summary>
Public Class cls_api_mobile
    Public Property solicitacao As String
    Public Property idloja_empresa As String
    Public Property lojas As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
End Class
Public Class identificacao
    Public l As New cls_api_mobile
    Public empresa As New cls_api_empresa
    ''' <summary>
    ''' Created empty rather than Nothing, so stores can be added directly.
    ''' </summary>
    Public lojas As New List(Of cls_api_lojas)
End Class
