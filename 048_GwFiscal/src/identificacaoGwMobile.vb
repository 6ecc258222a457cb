' The body that cls_comunicacao posts to the vendor's mobile API: one identificacao block naming the store, order and coupon.
Public Class identificacaoGwMobile
    Public Property identificacao As New identificacaoGwMobileCupom
End Class

Public Class identificacaoGwMobileCupom
    Public Property idloja As Long
    Public Property solicitacao As String
    Public Property numero_pedido As Long
    Public Property emissor As String
    Public Property numero_cupom As String
    Public Property serie_cupom As String
    Public Property numero_serie_equipamento As String
    Public Property download As String
End Class
