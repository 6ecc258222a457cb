' GwOffice model: a row of the table of the same name (property names are the database columns and JSON keys).
Namespace Models

    ''' <summary>
    ''' Strings start as Nothing and numbers at zero, with no checks. A product built in code keeps
    ''' preco_compra and valor_venda at 0 until they are assigned.
    ''' </summary>
    Public Class gw_produto
        Public Property id As Long
        Public Property idloja As Long
        Public Property codigo As Long
        Public Property descricao As String
        Public Property und_compra As String
        Public Property und_venda As String
        Public Property origem_produto As String
        ''' <summary>
        ''' fator_conversao is stored as text, not as a number. Code that computes with it must
        ''' parse it first, and the result depends on the decimal separator of the culture used for
        ''' parsing.
        ''' </summary>
        Public Property fator_conversao As String
        Public Property cfop As String
        Public Property codigo_ncm As String
        Public Property codigo_cest As String
        Public Property preco_compra As Decimal
        Public Property valor_venda As Decimal
        ''' <summary>
        ''' pizza, combo, nao_visualizar and cobrar_servico are Integer rather than Boolean, so any
        ''' value the source supplies is kept as it is, not only 0 or 1.
        ''' </summary>
        Public Property pizza As Integer
        Public Property combo As Integer
        Public Property grupo As String
        Public Property subgrupo As String
        Public Property impressao As String
        Public Property plano1_compras As String
        Public Property plano2_compras As String
        Public Property plano3_compras As String
        Public Property plano4_compras As String
        Public Property nao_visualizar As Integer
        Public Property cobrar_servico As Integer
        Public Property montagem_titulo As String
        Public Property alicota As Decimal
        Public Property codigo_referencia As String
        Public Property grupo_fiscal As String
        Public Property grupo_montagem As String
        Public Property tributo As String
    End Class

End Namespace
