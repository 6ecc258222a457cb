' Keeping of an authorised NF-e/NFC-e document, called by TratamentoNFe when the tax authority answers 100.
Partial Public Class cls_dfe_acbr

    ''' <summary>
    ''' Writes the authorised XML (named after its key) to the notes folder (Config.PathNFe) and hands the file's path back in
    ''' the result, where EmitirCupom records it in gw_fiscal.caminho_servidor.
    ''' </summary>
    Private Sub GravarArquivoServidor(resposta As ACBrLib.Core.DFe.EnvioRetornoResposta)
        Try
            Dim chave As String = _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", "")
            Dim pasta As String = _nfe.Config.PathNFe
            Dim nomeArquivo As String = chave & "-nfe.xml"

            _nfe.GravarXml(0, nomeArquivo, pasta)

            _retorno.caminhoServidor = pasta & "\" & nomeArquivo
        Catch ex As Exception
            Throw New Exception("Não foi possível gravar o arquivo da nota: " & ex.Message)
        End Try
    End Sub

End Class
