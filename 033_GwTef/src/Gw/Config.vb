Namespace Gw
    ''' <summary>
    ''' Settings of the card terminal exchange: the request and response folders, the terminal model
    ''' and the wait limit. frm_gerenciador fills them from the till's TEF settings.
    ''' </summary>
    Public Class Config
        Public Property DiretorioReq As String = ""
        Public Property DiretorioResp As String = ""
        Public Property Modelo As ModeloTef = ModeloTef.SOFTWARE_EXPRESS
        Public Property AtivarParcelamento As Boolean = False
        Public Property TipoParcelamento As String = ""
        Public Property Adquirente As String = ""
        Public Property NomeDoPrograma As String = ""
        ''' <summary>
        ''' Milliseconds that AguardaResposta waits for the status file.
        ''' </summary>
        Public Property TimeOut As Integer = 7000
        Public Property TipoConexao As TipoConexao = TipoConexao.DIAL
        Public Property VersaoSistema As String = ""
    End Class
End Namespace
