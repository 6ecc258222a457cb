' Sends catalog data to the iFood POS API: categories, option groups, SKUs and the links between
' them. Each method calls GerarToken and builds a RestClient on GwEnum.UrlIfoodPos plus a path. It
' fills a cls_cadastro_item_sku.sku or cls_cadastro_produto_geral object, serializes it with
' JsonConvert and sends it through the synchronous client.Execute with the bearer token from
' _token. trataRetornoIFood turns the response into the Boolean returned. The methods share
' _merchandId, _token and _ocorrencia with the rest of the partial class. GravaGrupoOpcaoAsync and
' GravaItemAsync follow a successful create with a call to their edit counterpart.
Imports GwDllMonitorPedido.FuncoesPedidosIFOOD
Imports TorvaBex.FuncoesPedidoVendaServico
Imports System.Threading
Imports RestSharp
Imports Newtonsoft.Json
Imports GwLicenca
Imports GwImpressao
Imports System.Net

Partial Public Class FuncoesPedidosIFOOD


    ''' <summary>
    ''' Attaches an option group to a SKU or detaches it, addressed from the SKU side. The body
    ''' carries the group's external code, its sequence and the max and min quantities. maximo is
    ''' sent as given here, with no clamping.
    ''' </summary>
    Public Async Function LinkaGrupoOptionAoItemAsync(codigoPDVGrupoOption As String, codigoPDVItem As String, ordem As Integer, linkar As Boolean, maximo As Integer, minimo As Integer) As Task(Of Boolean)
        Try
            ' metodo becomes the suffix after the colon in the path, so True gives ":link" and
            ' False gives ":unlink".
            Dim metodo As String = If(linkar, "link", "unlink")

            ' The token must be obtained before _token.Access_token is read for the Authorization
            ' header; on failure the exception text carries _ocorrencia.
            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            ' codigoPDVItem is concatenated into the path as is; item "123" with linkar True gives
            ' .../v1.0/skus/123/option-groups:link.
            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/skus/" & codigoPDVItem & "/option-groups:" & metodo)

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku


            Dim request = New RestRequest(Method.POST)
            With dadospost.sku
                .externalCode = codigoPDVGrupoOption
                .merchantId = _merchandId
                .sequence = ordem
                .maxQuantity = maximo
                .minQuantity = minimo
            End With

            ' Only the inner sku object is serialized, so the JSON body has its fields at top
            ' level rather than under a "sku" key.
            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            ' trataRetornoIFood alone decides success; a False result is returned as is, while
            ' anything it throws goes to the Catch below.
            Dim ok = trataRetornoIFood(response)
            If ok Then
                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            ' Only the message survives the rethrow; the original exception type, inner exception
            ' and stack trace are dropped.
            Throw New Exception(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Updates an existing option group with PUT on option-groups/{codigoPDV}; ordem fills both
    ''' order and sequence. GravaGrupoOpcaoAsync calls this right after a successful create.
    ''' </summary>
    Public Async Function EditaGrupoOpcaoAsync(nomeGrupoOption As String, codigoPDV As String, ordem As Integer, maximo As Integer, minimo As Integer) As Task(Of Boolean)

        '1. Grava o Grupo de Option no Rest

        Try
            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If

            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/option-groups/" & codigoPDV)

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku


            Dim request = New RestRequest(Method.PUT)
            ' A maximum of zero or less becomes 1; maximo 0 with minimo 0 is sent as maxQuantity
            ' 1, minQuantity 0. minimo is not checked against maximo.
            If maximo <= 0 Then maximo = 1

            With dadospost.sku
                .externalCode = codigoPDV
                .merchantId = _merchandId
                .name = nomeGrupoOption
                .order = ordem
                .sequence = ordem
                .maxQuantity = maximo
                .minQuantity = minimo
            End With

            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            Dim ok As Boolean = trataRetornoIFood(response)
            If ok Then
                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds or removes a SKU as an option inside a group, addressed from the group side. The body
    ''' carries only the item's external code and sequence, with no quantities.
    ''' </summary>
    Public Async Function LinkaItemAoGrupoOptionAsync(codigoPDVGrupoOption As String, codigoPDVItem As String, ordem As Integer, linkar As Boolean) As Task(Of Boolean)

        Try
            Dim metodo As String = If(linkar, "link", "unlink")

            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            ' Group "G1" with item "55" and linkar False posts to
            ' .../v1.0/option-groups/G1/skus:unlink, with externalCode "55" in the body.
            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/option-groups/" & codigoPDVGrupoOption & "/skus:" & metodo)

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku


            Dim request = New RestRequest(Method.POST)
            With dadospost.sku
                .externalCode = codigoPDVItem
                .merchantId = _merchandId
                .sequence = ordem
            End With

            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            Dim ok = trataRetornoIFood(response)
            If ok Then
                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Links or unlinks a SKU in a category. The category is addressed with the same "CAT" prefix
    ''' that GravaAlteraExcluirCategoria gives its externalCode, so codigoPDVCategoria "7" targets
    ''' "CAT7". The position goes in order rather than sequence.
    ''' </summary>
    Public Async Function LinkaCategoriaAoItemAsync(codigoPDVCategoria As String, codigoPDVItem As String, ordem As Integer, linkar As Boolean) As Task(Of Boolean)

        Try
            Dim metodo As String = If(linkar, "link", "unlink")

            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/categories/CAT" & codigoPDVCategoria & "/skus:" & metodo)

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku


            Dim request = New RestRequest(Method.POST)
            With dadospost.sku
                .externalCode = codigoPDVItem
                .merchantId = _merchandId
                .order = ordem
            End With

            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("content-type", "application/json")

            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            Dim ok = trataRetornoIFood(response)
            If ok Then
                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Creates or updates a category through the single /v1.0/categories endpoint, choosing the
    ''' HTTP method from operacao. The body carries availability, name, order, template and the
    ''' prefixed external code.
    ''' </summary>
    Public Async Function GravaAlteraExcluirCategoria(operacao As OperacaoMetodoEnum, nomeCategoria As String, descricaoCategoria As String, codigoPDV As String,
                                         ordem As Integer, Optional disponibilidade As GwEnum.DisponibilidadeEnum = GwEnum.DisponibilidadeEnum.AVAILABLE, Optional template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)

        Try
            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/categories")

            Dim jsonBody As String = ""

            Dim dadosmodelo As New cls_cadastro_produto_geral

            Dim request As RestRequest

            ' GRAVAR maps to POST, while ALTERAR and EXCLUIR both map to PUT on the same URL with
            ' the same body. Any other operacao value leaves request as Nothing, so the AddHeader
            ' call below throws and the Catch rethrows its message.
            Select Case operacao

                Case OperacaoMetodoEnum.GRAVAR
                    request = New RestRequest(Method.POST)
                Case OperacaoMetodoEnum.ALTERAR
                    request = New RestRequest(Method.PUT)
                Case OperacaoMetodoEnum.EXCLUIR
                    request = New RestRequest(Method.PUT)

            End Select

            With dadosmodelo
                ' Both enums are sent by member name through ToString; the default AVAILABLE is
                ' sent as "AVAILABLE" and PADRAO as "PADRAO".
                .availability = disponibilidade.ToString
                ' The "CAT" prefix is part of the category's identity on the remote side;
                ' LinkaCategoriaAoItemAsync rebuilds the same code when linking items.
                .externalCode = "CAT" & codigoPDV
                .merchantId = _merchandId
                .name = nomeCategoria
                .order = ordem
                .template = template.ToString
            End With

            jsonBody = JsonConvert.SerializeObject(dadosmodelo)

            ' Replaces the class's eventoPolling list with an empty one, so any events held there
            ' are dropped whenever a category is written.
            eventoPolling = New List(Of cls_evento_polling)
            client.Proxy = Nothing

            request.AddHeader("Authorization", "bearer " & _token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("content-type", "application/json")

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            Dim response As IRestResponse = client.Execute(request)


            Dim ok = trataRetornoIFood(response)
            If ok Then
                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function


    ''' <summary>
    ''' Creates an option group with POST on /v1.0/option-groups. On success it sends the same
    ''' values again through EditaGrupoOpcaoAsync. The edit's Boolean is ignored, so only an
    ''' exception from it changes the outcome.
    ''' </summary>
    Public Async Function GravaGrupoOpcaoAsync(nomeGrupoOption As String, codigoPDV As String, ordem As Integer, maximo As Integer, minimo As Integer) As Task(Of Boolean)

        '1. Grava o Grupo de Option no Rest

        Try
            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/option-groups")

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku


            Dim request = New RestRequest(Method.POST)
            ' The same clamp as in EditaGrupoOpcaoAsync, so the create and the follow-up edit send
            ' an identical maxQuantity.
            If maximo <= 0 Then maximo = 1

            With dadospost.sku
                .externalCode = codigoPDV
                .merchantId = _merchandId
                .name = nomeGrupoOption
                .order = ordem
                .maxQuantity = maximo
                .minQuantity = minimo
            End With
            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            request.AddParameter("application/json", jsonBody, ParameterType.RequestBody)
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            ' A False here skips the follow-up edit entirely.
            Dim ok As Boolean = trataRetornoIFood(response)
            If ok Then
                'Edita para correção do método de minimo
                Await EditaGrupoOpcaoAsync(nomeGrupoOption, codigoPDV, ordem, maximo, minimo)


                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function

    ''' <summary>
    ''' Creates a SKU. The name and description come from parameters named nomeCategoria and
    ''' descricaoCategoria. The JSON is sent as a multipart form field rather than as a raw JSON
    ''' body.
    ''' </summary>
    Public Async Function GravaItemAsync(nomeCategoria As String, descricaoCategoria As String, codigoPDV As String,
                                         ordem As Integer, promocao As Boolean, preco As Decimal, precoPromocional As Decimal, Optional disponibilidade As GwEnum.DisponibilidadeEnum = GwEnum.DisponibilidadeEnum.AVAILABLE, Optional template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)

        Try
            If Not GerarToken() Then
                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            End If


            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/skus")

            Dim jsonBody As String = ""
            Dim dadospost As New cls_cadastro_item_sku
            Dim request = New RestRequest(Method.POST)

            With dadospost.sku
                .availability = disponibilidade.ToString
                .externalCode = codigoPDV
                .price.promotional = promocao
                ' With promocao True, preco 20 and precoPromocional 15, originalValue is 20 and
                ' value is 15; with promocao False, originalValue is 0 and value is 20. IIf
                ' evaluates both branches and returns Object, which is converted on assignment.
                .price.originalValue = IIf(promocao, preco, 0)
                .price.value = IIf(promocao, precoPromocional, preco)
                ' validFrom is the local clock time at the moment the request is built.
                .price.validFrom = Date.Now
                .merchantId = _merchandId
                .name = nomeCategoria
                .description = descricaoCategoria
                .order = ordem

            End With

            jsonBody = JsonConvert.SerializeObject(dadospost.sku)
            client.Proxy = Nothing
            client.Timeout = -1

            ' With AlwaysMultipartFormData set, this untyped parameter is sent as the form-data
            ' field "sku" whose content is the serialized JSON.
            request.AddParameter("sku", jsonBody)
            request.AlwaysMultipartFormData = True 'Conforme Documentação
            request.AddHeader("Content-Disposition", "form-data; name='sku'") 'conforme documentação
            request.AddHeader("Authorization", "bearer " & _token.Access_token)

            Dim response As IRestResponse = client.Execute(request)

            Dim ok = trataRetornoIFood(response)

            If ok Then
                ' The follow-up EditaItemAsync runs only for AVAILABLE or UNAVAILABLE; any other
                ' disponibilidade value keeps just the create. The edit's result is ignored, so
                ' True is returned even if the edit reports failure without throwing.
                If disponibilidade = GwEnum.DisponibilidadeEnum.AVAILABLE Or disponibilidade = GwEnum.DisponibilidadeEnum.UNAVAILABLE Then
                    Await EditaItemAsync(nomeCategoria, descricaoCategoria, codigoPDV, ordem, promocao, preco, precoPromocional, disponibilidade, template)
                End If

                Return True
            Else
                Return False
            End If

        Catch erro As Exception
            Throw New Exception(erro.Message)
        End Try

    End Function

End Class
