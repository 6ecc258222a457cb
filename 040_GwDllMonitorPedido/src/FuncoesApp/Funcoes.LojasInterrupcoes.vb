' Reads third-party store settings from the configuration table and talks to the iFood merchant
' API to report store status, list merchants, list interruptions and create one. Each method
' lazily creates the shared iFood client iFoodMerchantV_1_0 (and configuracao or utilitarios where
' used) and reuses it between calls. ObterStatusLojas loads credentials from each IFOOD_2 row into
' that client before calling it, then sets the client to Nothing on every exit path. The next
' caller therefore gets a fresh client. ListarMerchantsIfood2 needs configuracao to already exist,
' because it never creates it.
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports GwCadastro
Imports MireVel
Imports GwDllImpressor
Imports GwEnum
Imports GwEnum.RetornoIFood
Imports GwKdsDll
Imports GwLicenca
Imports CytaRio
Imports TorvaBex
Imports Newtonsoft.Json
Imports RestSharp
Imports StreamReader = System.IO.StreamReader

Namespace FuncoesApp
Partial Public Class Funcoes

#Region "IFOOD 2"
#Region "POLLING"
    ''' <summary>
    ''' Consultar o status das lojas
    ''' </summary>
    Public Async Function ObterStatusLojas() As Task(Of Dictionary(Of String, StatusFormatado))
        Dim lojaStatusIfoodRetorno As New Dictionary(Of String, StatusFormatado)
        Try
            If IsNothing(configuracao) Then
                configuracao = New Configuracao.Funcoes
            End If
            ' Reloads the settings on every call, so DtAppTerceiros reflects the current
            ' configuration before any rows are read.
            configuracao.ObterConfiguracao(0)

            For i = 0 To configuracao.Geral.DtAppTerceiros.Rows.Count - 1
                ' The inner loop below scans every IFOOD_2 row again for each IFOOD_2 row found
                ' here. With two such rows each merchant is queried twice, and the ContainsKey
                ' branch turns the second result into an update rather than a duplicate.
                If configuracao.Geral.DtAppTerceiros.Rows(i)("empresa") = "IFOOD_2" Then
                    If IsNothing(iFoodMerchantV_1_0) Then
                        iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                    End If
                    For Each Lojas As DataRow In configuracao.Geral.DtAppTerceiros.Rows
                        If Lojas("empresa") = "IFOOD_2" Then
                            ' user_name and merchant_id hold parallel comma-separated lists. For
                            ' example "A,B" with "m1,m2" pairs A with m1 and B with m2.
                            Dim nomeLojas() As String = {Lojas("user_name").ToString}
                            Dim merchantid() As String = {Lojas("merchant_id").ToString}
                            If Lojas("user_name").ToString.Contains(",") Then
                                nomeLojas = Lojas("user_name").ToString.Split(",")
                            End If
                            If Lojas("merchant_id").ToString.Contains(",") Then
                                merchantid = Lojas("merchant_id").ToString.Split(",")
                            End If
                            ' Copies this row's credentials into the shared client, so the status
                            ' calls below authenticate as this row's account.
                            iFoodMerchantV_1_0.configuracoes.Geral.IfoodAuthorizationCode = Lojas("ifood_authorizationCode")
                            iFoodMerchantV_1_0.configuracoes.Geral.IfoodAuthorizationCodeVerifier = Lojas("ifood_authorizationCodeVerifier")
                            iFoodMerchantV_1_0.configuracoes.Geral.IfoodToken = Lojas("ifood_token")
                            iFoodMerchantV_1_0.configuracoes.Geral.ifood_refreshToken = Lojas("ifood_refresh_token")
                            iFoodMerchantV_1_0.configuracoes.Geral.IfoodUserCode = Lojas("ifood_userCode")
                            ' Pairs are matched by position, so a row whose list lengths differ is
                            ' skipped entirely. For example "A,B" with only "m1" is skipped. Empty
                            ' entries such as the middle of "m1,,m3" are skipped individually.
                            If nomeLojas.Length = merchantid.Length Then
                                For j = 0 To nomeLojas.Length - 1
                                    If Not (String.IsNullOrEmpty(merchantid(j))) And Not String.IsNullOrEmpty(nomeLojas(j)) Then
                                        Dim statuss = Await iFoodMerchantV_1_0.ObterStatusMerchant(merchantid(j)).ConfigureAwait(False)
                                        If Not IsNothing(statuss) AndAlso statuss.Any() Then
                                            ' Only the first status entry is used. Its state text
                                            ' must match a StatusLojaMonitor member name, or
                                            ' Enum.Parse throws and the exception propagates.
                                            Dim statusPrincipal = statuss.FirstOrDefault
                                            If Not lojaStatusIfoodRetorno.ContainsKey(merchantid(j)) Then
                                                ' The pause reason is the first validation's message
                                                ' description, or "" when any link in that chain is
                                                ' missing.
                                                lojaStatusIfoodRetorno.Add(merchantid(j), New StatusFormatado With {.nomePlayer = "IFOOD", .tipoPlayer = PlayerAppEnum.IFOOD_2.ToString, .nomeLoja = nomeLojas(j), .status = [Enum].Parse(GetType(Enuns.StatusLojaMonitor), statusPrincipal.state), .motivoPausa = If(statusPrincipal.validations?.FirstOrDefault()?.message?.description, "")})
                                            Else
                                                With lojaStatusIfoodRetorno(merchantid(j))
                                                    .status = [Enum].Parse(GetType(Enuns.StatusLojaMonitor), statusPrincipal.state)
                                                    .motivoPausa = If(statusPrincipal.validations?.FirstOrDefault()?.message?.description, "")
                                                End With
                                            End If
                                        End If
                                    End If
                                Next
                            End If

                        End If
                    Next
                End If
                ' EVRAFEN rows get a fixed status of 0 and the licence's trade name, with no API
                ' call. A repeated idloja, or an idloja equal to a merchant id already added,
                ' makes Dictionary.Add throw.
                If configuracao.Geral.DtAppTerceiros.Rows(i)("empresa") = "EVRAFEN" Then
                    lojaStatusIfoodRetorno.Add(CStr(configuracao.Geral.DtAppTerceiros.Rows(i)("idloja")), New StatusFormatado With {.nomePlayer = "EVRAFEN", .tipoPlayer = PlayerAppEnum.EVRAFEN.ToString, .nomeLoja = licenca.Cliente(0).DadosFiscais.Fantasia, .status = 0, .motivoPausa = ""})
                End If

            Next
        Catch requestExcept As WebApiException
            ' The client is cleared before rethrowing, so credentials from a failed run are not
            ' reused by the next call.
            iFoodMerchantV_1_0 = Nothing
            Throw requestExcept
        Catch ex As Exception
            iFoodMerchantV_1_0 = Nothing
            Throw ex
        End Try
        iFoodMerchantV_1_0 = Nothing
        Return lojaStatusIfoodRetorno
    End Function
#End Region

#Region "MERCHANT"
    Public Async Function ListarMerchantsIfood2() As Task(Of List(Of RespostaMerchants))
        Dim listaRetorno As New List(Of RespostaMerchants)
        Try
            ' Reads configuracao directly. If it has never been created, this line throws instead
            ' of returning an empty list.
            If configuracao.Geral.DtAppTerceiros.Rows.Count > 0 Then
                If IsNothing(iFoodMerchantV_1_0) Then
                    iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
                End If
                For i = 0 To configuracao.Geral.DtAppTerceiros.Rows.Count - 1
                    If configuracao.Geral.DtAppTerceiros.Rows(i)("empresa") = "IFOOD_2" Then
                        ' Loads the full iFood settings for this row's id into configuracao.Geral.
                        ' That object is then handed to the client so ListarMerchants uses this
                        ' account.
                        configuracao.ObterConfiguracaoIfood(CLng(configuracao.Geral.DtAppTerceiros.Rows(i)("id")))
                        iFoodMerchantV_1_0.configuracoes.Geral = configuracao.Geral
                        Dim merchantsTerceiros = Await iFoodMerchantV_1_0.ListarMerchants().ConfigureAwait(False)
                        For Each merchants In merchantsTerceiros
                            ' Merchants are deduplicated by id, so the first account that returns
                            ' a merchant supplies the tokens attached to it.
                            If Not listaRetorno.Any(Function(x) x.id = merchants.id) Then
                                merchants.authoRizationCode = configuracao.Geral.IfoodAuthorizationCode
                                merchants.codeVerifier = configuracao.Geral.IfoodAuthorizationCodeVerifier
                                merchants.refreshToken = configuracao.Geral.ifood_refreshToken
                                merchants.token = configuracao.Geral.IfoodToken
                                merchants.userCode = configuracao.Geral.IfoodUserCode
                                listaRetorno.Add(merchants)
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return listaRetorno
    End Function


#Region "INTERRUPTIONS"
    ''' <summary>
    ''' Consultar lista de interrupções da loja
    ''' </summary>
    Public Async Function ListarInterrupcoes(merchantId As String) As Task(Of DataTable)
        Dim status As String = "ATIVO"
        ' The columns are defined before the try block, so an empty table with this schema is
        ' returned when the API gives Nothing.
        Dim tabela_status As New DataTable
        tabela_status.Columns.Add("id", GetType(String))
        tabela_status.Columns.Add("description", GetType(String))
        tabela_status.Columns.Add("start", GetType(DateTime))
        tabela_status.Columns.Add("end", GetType(DateTime))
        tabela_status.Columns.Add("status", GetType(String))
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
            End If
            If IsNothing(iFoodMerchantV_1_0) Then
                iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
            End If
            ' Called before DataHoraServidor is read in the loop below, which compares each
            ' interruption's end against it.
            utilitarios.ObterDataHoraServidor(False)
            Dim ifood_interrupcao = Await iFoodMerchantV_1_0.ObterListaDeInterrupcoes(merchantId).ConfigureAwait(False)
            If Not IsNothing(ifood_interrupcao) Then
                ' Walks the API list from last to first, so the table rows come out in reverse of
                ' the API order.
                For j = ifood_interrupcao.Count - 1 To 0 Step -1
                    ' An interruption ending at 14:00 is ATIVO when server time is 13:30 and
                    ' EXPIRADO at 14:00 or later, because the comparison is strictly greater.
                    status = IIf(ifood_interrupcao(j).end > utilitarios.DataHoraServidor, "ATIVO", "EXPIRADO")
                    tabela_status.Rows.Add(ifood_interrupcao(j).id, ifood_interrupcao(j).description, ifood_interrupcao(j).start, ifood_interrupcao(j).end, status)
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return tabela_status
    End Function
    ''' <summary>
    ''' Criar interrupção da loja
    ''' </summary>
    Public Async Function GravarInterrupcao(interrupcao As RespostaInterruption) As Task(Of RespostaInterruption)
        Dim interrupcaoRetono As RespostaInterruption
        Try
            If IsNothing(iFoodMerchantV_1_0) Then
                iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
            End If
            ' Sends the interruption as given and returns the API's response object. The request
            ' uses whatever configuration the shared client currently holds.
            interrupcaoRetono = Await iFoodMerchantV_1_0.CriarInterrupcao(interrupcao).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try
        Return interrupcaoRetono
    End Function
#End Region
#End Region

#End Region


End Class
End Namespace
