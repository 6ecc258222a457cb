''' <summary>
''' Result of a fiscal operation: a status, a manager message, a SEFAZ message and a dados payload.
''' The status starts as AGUARDANDO, so an empty-constructed response reads as still waiting.
''' </summary>
Public Class RespostaServidorFiscal
    Public msg As String
    Public retorno As RetornoSucessoEnumm = RetornoSucessoEnumm.AGUARDANDO
    Public msgsefaz As String
    Public dados As String

    Public Sub New()
    End Sub

    Public Sub New(_retorno As RetornoSucessoEnumm, _msg As String, _msgsefaz As String)
        msg = _msg
        retorno = _retorno
        msgsefaz = _msgsefaz
    End Sub

    ''' <summary>
    ''' Fields not taken by a constructor keep their defaults; dados is set by no constructor.
    ''' </summary>
    Public Sub New(_retorno As RetornoSucessoEnumm, _msg As String)
        msg = _msg
        retorno = _retorno
    End Sub

    Public Sub New(_retorno As RetornoSucessoEnumm)
        retorno = _retorno
    End Sub

End Class
