Imports System.IO
Imports System.Text

''' <summary>
''' The addresses of the services the suite calls. Each is read from the [URLS] section of Gwconfig.ini
''' (C:\EvraFen\Gwconfig.ini, the file the programs read their server from), so that a run points them at
''' this machine; where the key is absent, the address on 127.0.0.1 is used.
''' </summary>
Public Class Urls

    Public Const ArquivoConfiguracao As String = "C:\EvraFen\Gwconfig.ini"
    Public Const Secao As String = "URLS"

    ''' <summary>The address of the app's order endpoints (…/AutoAtendimento/), set by its caller.</summary>
    Public Property UrlProvedorEvraFenApp As String = UrlProvedorBase & "/AutoAtendimento/"

    Public Shared ReadOnly Property UrlProvedorBase As String
        Get
            Return Le("PROVEDOR", "http://127.0.0.1:5000/office")
        End Get
    End Property

    Public Shared ReadOnly Property everestDFe As String
        Get
            Return Le("EVEREST_DFE", "http://127.0.0.1:5000/everest/dfe/")
        End Get
    End Property

    Public Shared ReadOnly Property everestFinanceiro As String
        Get
            Return Le("EVEREST_FINANCEIRO", "http://127.0.0.1:5000/everest/financeiro/")
        End Get
    End Property

    Public Shared ReadOnly Property everestVendas As String
        Get
            Return Le("EVEREST_VENDAS", "http://127.0.0.1:5000/everest/vendas/")
        End Get
    End Property

    Public Shared ReadOnly Property emailServidorSmtp As String
        Get
            Return Le("SMTP_SERVIDOR", "127.0.0.1")
        End Get
    End Property

    Public Shared ReadOnly Property emailServidorSmtpPorta As Integer
        Get
            Dim porta As Integer
            Return If(Integer.TryParse(Le("SMTP_PORTA", "25"), porta), porta, 25)
        End Get
    End Property

    Public Shared ReadOnly Property emailServidorSmtpUser As String
        Get
            Return Le("SMTP_USUARIO", "")
        End Get
    End Property

    Public Shared ReadOnly Property emailServidorSmtpSenha As String
        Get
            Return Le("SMTP_SENHA", "")
        End Get
    End Property

    Public Shared ReadOnly Property emailServidorSmtpEmail As String
        Get
            Return Le("SMTP_EMAIL", "sistema@localhost")
        End Get
    End Property

    ''' <summary>The parking operator's system that GwValetDLL calls, key ESTACIONAMENTO; empty (not configured) when absent.</summary>
    Public Shared ReadOnly Property UrlEstacionamento As String
        Get
            Return Le("ESTACIONAMENTO", "")
        End Get
    End Property

    ''' <summary>The loyalty app that GwFidelidadeDll calls, key FIDELIDADE; empty (not configured) when absent.</summary>
    Public Shared ReadOnly Property UrlFidelidade As String
        Get
            Return Le("FIDELIDADE", "")
        End Get
    End Property

    ''' <summary>The value of chave in [URLS] of Gwconfig.ini, without a trailing slash where padrao has none.</summary>
    Public Shared Function Le(chave As String, padrao As String) As String
        If Not File.Exists(ArquivoConfiguracao) Then Return padrao
        Dim naSecao As Boolean = False
        For Each linha As String In File.ReadAllLines(ArquivoConfiguracao, Encoding.Default)
            Dim l As String = linha.Trim()
            If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                naSecao = String.Equals(l.Substring(1, l.Length - 2).Trim(), Secao, StringComparison.OrdinalIgnoreCase)
            ElseIf naSecao AndAlso l.Contains("=") Then
                Dim p As Integer = l.IndexOf("="c)
                If String.Equals(l.Substring(0, p).Trim(), chave, StringComparison.OrdinalIgnoreCase) Then
                    Dim valor As String = l.Substring(p + 1).Trim()
                    If valor = "" Then Return padrao
                    If Not padrao.EndsWith("/") Then valor = valor.TrimEnd("/"c)
                    Return valor
                End If
            End If
        Next
        Return padrao
    End Function

End Class

''' <summary>The provider's base address where callers name it without its class (Imports GwEnum).</summary>
Public Module UrlsProvedor

    Public ReadOnly Property UrlProvedorBase As String
        Get
            Return Urls.UrlProvedorBase
        End Get
    End Property

End Module

''' <summary>
''' The delivery marketplaces' addresses (040), read from [URLS] of Gwconfig.ini like the others; where a key is absent,
''' the marketplace's own address that the code names is used.
''' </summary>
Public Module UrlsMarketplaces

    ''' <summary>The iFood merchant API (…/order/v1.0, …/merchant/v1.0, …/authentication/v1.0), key IFOOD_MERCHANT.</summary>
    Public ReadOnly Property UrlIfoodMerchant As String
        Get
            Return Urls.Le("IFOOD_MERCHANT", "https://merchant-api.ifood.com.br")
        End Get
    End Property

    ''' <summary>The older iFood POS API (…/v1.0/events:polling, …/oauth/token), key IFOOD_POS.</summary>
    Public ReadOnly Property UrlIfoodPos As String
        Get
            Return Urls.Le("IFOOD_POS", "https://pos-api.ifood.com.br")
        End Get
    End Property

    ''' <summary>The Anota AI partner API (…/partnerauth/), key ANOTA_AI.</summary>
    Public ReadOnly Property UrlAnotaAi As String
        Get
            Return Urls.Le("ANOTA_AI", "https://api-parceiros.anota.ai")
        End Get
    End Property

    ''' <summary>The Rappi restaurants API and its token host (…/restaurants/auth/oauth/token), key RAPPI.</summary>
    Public ReadOnly Property UrlRappi As String
        Get
            Return Urls.Le("RAPPI", "https://api.rappi.com.br")
        End Get
    End Property

    ''' <summary>The GW Mobile order service (…/mobile/api/), key GW_MOBILE.</summary>
    Public ReadOnly Property UrlGwMobile As String
        Get
            Return Urls.Le("GW_MOBILE", "http://pedidos-mobile.example")
        End Get
    End Property

    ''' <summary>The Neemo integration API (…/api/integration/v1/order), key NEEMO.</summary>
    Public ReadOnly Property UrlNeemo As String
        Get
            Return Urls.Le("NEEMO", "https://deliveryapp.neemo.com.br")
        End Get
    End Property

End Module
