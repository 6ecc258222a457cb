' Holds one terminal reply as plain text: cls_tef_linhas keeps a string per reply key and four
' lists of cls_tef_comprovante lines, with each line's text in Conteudo. Nothing here parses,
' converts or validates, so the fields carry whatever text was stored in them.
Namespace Gw
    ''' <summary>
    ''' One receipt line of a terminal reply (029-, 711-, 713- and 715- keys).
    ''' </summary>
    Public Class cls_tef_comprovante
        ''' <summary>
        ''' Starts as an empty string, so a line that is never filled reads as "" and not Nothing.
        ''' </summary>
        Public Property Conteudo As String = ""
    End Class

    ''' <summary>
    ''' The fields of the last terminal reply that TratamentoArquivoTef read, named after their keys.
    ''' </summary>
    Public Class cls_tef_linhas
        ''' <summary>
        ''' Every string field starts as an empty string, so a key absent from the reply reads as ""
        ''' rather than Nothing.
        ''' </summary>
        Public _000Header As String = ""
        Public _001Identificacao As String = ""
        Public _002DocumentoFiscalVinculado As String = ""
        Public _003ValorTotal As String = ""
        Public _004Moeda As String = ""
        Public _005Cmc7 As String = ""
        Public _006TipoPessoa As String = ""
        Public _007CpfCnpj As String = ""
        Public _008DataCheque As String = ""
        Public _009StatusTransacao As String = ""
        Public _010NomeProduto As String = ""
        Public _010001CodigoRedeAutorizadora As String = ""
        Public _010003CodigoBandeira As String = ""
        Public _010004BinCartao As String = ""
        Public _011CodigoTransacao As String = ""
        Public _012NumeroTransacao As String = ""
        Public _013CodigoAutorizacaoTransacao As String = ""
        Public _015TimesTamp As String = ""
        Public _017TipoParcelamento As String = ""
        Public _022DataTransacaoComprovante As String = ""
        Public _023HoraTransacao As String = ""
        Public _027Finalizacao As String = ""
        Public _028QtdLinhasComprovante As String = ""
        Public _028001MarcaCorte As String = ""
        Public _030TextoEspecialOperador As String = ""
        Public _040ExpiracaoPreAutorizacao As String = ""
        Public _041QtdLinhaPrimeiraViaCupom As String = ""
        Public _043NumeroTransacaoNSU As String = ""
        Public _047CodigoRespostaAlphanumerico As String = ""
        Public _150CodigoEstabelecimento As String = ""
        ''' <summary>
        ''' This is the only string field that starts as "0", so it holds numeric text even when it
        ''' is never set.
        ''' </summary>
        Public _200002ValorAcrescimo As String = "0"
        ''' <summary>
        ''' All four lists are created with the instance, so they start empty rather than Nothing
        ''' and can be looped over or added to without a null check.
        ''' </summary>
        Public _029ComprovanTef As New List(Of cls_tef_comprovante)
        Public ComprovanteReduzido As New List(Of cls_tef_comprovante)
        Public ComprovanteCliente As New List(Of cls_tef_comprovante)
        Public ComprovanteEstabelecimento As New List(Of cls_tef_comprovante)
    End Class
End Namespace
