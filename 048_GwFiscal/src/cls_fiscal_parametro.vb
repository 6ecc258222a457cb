' The parameters of one fiscal issue (order, sale module, emitter, note number/series, operator), as its callers fill them.
Public Class cls_fiscal_parametro
    Public Property IdLoja As Long
    Public Property NumeroPedido As Long
    Public Property Modulo As ModuloVenda
    Public Property ModuloFiscal As TipoEmissorSistema
    Public Property MesaCartao As Long
    Public Property NfeNumero As Long
    Public Property NfeSerie As Long
    Public Property CodigoOperador As Long
    Public Property NomeOperador As String = ""
    Public Property NumeroCaixa As Integer
    Public Property Desconto As Decimal
    Public Property Acrescimo As Decimal
    Public Property IsPreView As Boolean
    Public Property CaminhoArquivo As String = ""
    Public Property TipoNota As GwEnum.Enuns.TipoNotaNfe
    Public Property CodigoValidacao As String = ""
End Class
