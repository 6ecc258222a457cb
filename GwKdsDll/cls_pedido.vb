''' <summary>
''' An order sent to the kitchen display (a row of gw_kds_pedido with its lines).
''' </summary>
Public Class cls_pedido

    Public Property Numeropedido As Long
    ''' <summary>The table, card, delivery or counter number the kitchen calls the order by.</summary>
    Public Property NumeroControle As Long
    Public Property Status As StatusKdsEnum
    Public Property Modulo As String
    Public Property Retirada As Boolean
    Public Property DataHoraPedido As Date
    Public Property NomeCliente As String
    Public Property Produtos As List(Of cls_produto_kds)
    ''' <summary>The printing sector the order goes to (gw_kds_pedido.setor).</summary>
    Public Property Setor As String

    Public Sub New(numeroPedido As Object, status As StatusKdsEnum, modulo As String, retirada As Boolean, dataHoraPedido As Object,
                   nomeCliente As String, produtos As List(Of cls_produto_kds), setor As Object)
        Me.Numeropedido = cls_produto_kds.Numero(numeroPedido)
        Me.Status = status
        Me.Modulo = modulo
        Me.Retirada = retirada
        Me.DataHoraPedido = If(IsDate(dataHoraPedido), CDate(dataHoraPedido), Now)
        Me.NomeCliente = nomeCliente
        Me.Produtos = If(produtos, New List(Of cls_produto_kds))
        Me.Setor = cls_produto_kds.Texto(setor)
    End Sub

End Class
