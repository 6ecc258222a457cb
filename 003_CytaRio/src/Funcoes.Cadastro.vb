' Funcoes: members that the registration screens (GwCadastro) use.
Partial Public Class Funcoes

    ''' <summary>
    ''' Whether this installation sends its registrations to the live app: [SERVIDOR] ATUALIZAR_LIVE_APP=1 in
    ''' Gwconfig.ini. Off when the key is missing.
    ''' </summary>
    Public ReadOnly Property AtualizarLiveApp As Boolean
        Get
            Return LeArquivoINI("", "SERVIDOR", "ATUALIZAR_LIVE_APP", "0").Trim() = "1"
        End Get
    End Property

    ''' <summary>Creates the nested folder pastas(0)\pastas(1)\... under the provider's web folder.</summary>
    Public Function CriaPastaProvedorIIS(pastas As List(Of String)) As Boolean
        Return CriaPastaProvedorIIS(String.Join("\", pastas))
    End Function

End Class

Namespace Requisicoes

    ''' <summary>The request that issues the order-pad app QR codes (GwCadastro's frm_evrafen_app_qrcode creates it; no member is used).</summary>
    Public Class QrCodeEmissao
    End Class

End Namespace
