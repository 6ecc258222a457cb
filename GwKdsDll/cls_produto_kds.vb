''' <summary>
''' One sale line of an order as the kitchen display shows it (a row of gw_kds_produto).
''' </summary>
Public Class cls_produto_kds

    Public Property CodigoProduto As Long
    Public Property DescricaoProduto As String
    Public Property QuantidadeTexto As String
    Public Property TempoPreparo As Integer
    Public Property Quantidade As Decimal
    ''' <summary>The gw_vendas id of the line (gw_kds_produto.id_lancamento).</summary>
    Public Property IdLancamento As Long
    ''' <summary>The printing sector of the product (gw_kds_produto.setor).</summary>
    Public Property Setor As String
    Public Property Observacao As String
    Public Property PrincipalId As Long
    Public Property MontagemId As Long
    ''' <summary>
    ''' Not set by the constructor, so it starts False; GravarPedido writes it as 1 or 0.
    ''' </summary>
    Public Property Transferido As Boolean
    Public Property Excluido As Boolean

    ''' <summary>
    ''' Every argument is Object so a raw DataRow field can be passed straight in. Each one goes
    ''' through Texto or Numero, so DBNull, Nothing or non-numeric input becomes "" or 0 instead of
    ''' throwing.
    ''' </summary>
    Public Sub New(codigoProduto As Object, descricaoProduto As Object, quantidadeTexto As Object, tempoPreparo As Object,
                   quantidade As Object, idLancamento As Object, setor As Object, observacao As Object,
                   principalId As Object, montagemId As Object)
        Me.CodigoProduto = Numero(codigoProduto)
        Me.DescricaoProduto = Texto(descricaoProduto)
        Me.QuantidadeTexto = Texto(quantidadeTexto)
        ' A value beyond Integer range passes Numero but then throws OverflowException at CInt.
        Me.TempoPreparo = CInt(Numero(tempoPreparo))
        ' Not routed through Numero, whose CLng would round away fractions: 1.5 stays 1.5 here,
        ' where Numero would give 2.
        Me.Quantidade = If(IsDBNull(quantidade) OrElse quantidade Is Nothing OrElse Not IsNumeric(quantidade), 0D, CDec(quantidade))
        Me.IdLancamento = Numero(idLancamento)
        Me.Setor = Texto(setor)
        Me.Observacao = Texto(observacao)
        Me.PrincipalId = Numero(principalId)
        Me.MontagemId = Numero(montagemId)
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both give ""; any other value gives its ToString.
    ''' </summary>
    Friend Shared Function Texto(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return valor.ToString()
    End Function

    ''' <summary>
    ''' Returns 0 for null or non-numeric input such as "abc". CLng rounds to the nearest whole
    ''' number with ties to even, so "2.5" gives 2.
    ''' </summary>
    Friend Shared Function Numero(valor As Object) As Long
        If valor Is Nothing OrElse IsDBNull(valor) OrElse Not IsNumeric(valor) Then Return 0
        Return CLng(valor)
    End Function

End Class
