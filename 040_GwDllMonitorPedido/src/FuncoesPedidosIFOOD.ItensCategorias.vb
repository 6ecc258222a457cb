' Calls the iFood POS REST API to update a product SKU, to read one menu category or all of them,
' and to mark an order as ready to deliver. Each method first calls GerarToken and throws with the
' shared _ocorrencia text if it fails. It then sends a synchronous RestSharp request authorised
' with the shared _token and lets trataRetornoIFood decide whether the response counts as success.
' The merchant id comes from _merchandId, and store data comes from the shared licenca object. Any
' exception is rethrown as a plain Exception that keeps only the message.
Option Strict On

Imports System.Threading
Imports Newtonsoft.Json
Imports System.Threading.Tasks
Imports TorvaBex
Imports TorvaBex.PedidoVenda
Imports GwEnum
Imports System.IO
Imports GwCadastro
Imports RestSharp

Partial Public Class FuncoesPedidosIFOOD
    ''' <summary>
    ''' Builds the SKU payload from the arguments and from the local product record, optionally
    ''' attaches a cached product image, and sends a multipart PATCH. The only awaited work is
    ''' loading licence data; the HTTP call itself runs synchronously through client.Execute.
    ''' </summary>
    Public Async Function EditaItemAsync(nomeCategoria As String, descricaoCategoria As String, codigoPDV As String, ordem As Integer, promocao As Boolean, preco As Decimal, precoPromocional As Decimal, Optional disponibilidade As DisponibilidadeEnum = DisponibilidadeEnum.AVAILABLE, Optional template As TemplateEnum = TemplateEnum.PADRAO) As Task(Of Boolean)

        Try

            ' Licence data is loaded only when no client is present, because licenca.Cliente(0) is
            ' read below for the store id and the image file name.
            If licenca.Cliente.Count <= 0 Then

                Await licenca.ObterDadosLicencaAsync()

            End If

            If GerarToken() = False Then

                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            Else

                Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/skus/" & codigoPDV)
                Dim json As String = ""
                Dim produto_sku As cls_cadastro_item_sku = New cls_cadastro_item_sku

                Dim copiouArquivo As Boolean = False
                Dim produtosOperacoes = New GwCadastro.Operacoes

                Dim request As RestSharp.RestRequest = New RestSharp.RestRequest(Method.PATCH)

                ' Fills the local product lookup with the store id and product code. CDbl throws
                ' for a non-numeric codigoPDV, and the outer Catch rethrows that error.
                produtosOperacoes.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                produtosOperacoes.Produtos.DadosGerais.CodigoProduto = CDbl(codigoPDV)
                produtosOperacoes.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False)

                ' The server configuration is read lazily, only when the server path is still
                ' empty, because the image download URL is built from it.
                If utilitarios.CaminhoCompletoServidorWamp = "" Then utilitarios.ObterConfigServidor()

                With produto_sku.sku
                    .availability = disponibilidade.ToString
                    .externalCode = codigoPDV

                    .price.promotional = promocao
                    ' A promotion sends the normal price as originalValue and the promotional
                    ' price as value. For example, promocao True with preco 50 and
                    ' precoPromocional 40 gives originalValue 50 and value 40. With promocao
                    ' False, the result is originalValue 0 and value 50.
                    .price.originalValue = CDec(IIf(promocao = True, preco, 0))
                    .price.value = CDec(IIf(promocao = True, precoPromocional, preco))
                    .price.validFrom = DateTime.Now()

                    .merchantId = _merchandId
                    .name = nomeCategoria
                    .description = descricaoCategoria
                    .order = ordem

                End With

                ' Only the inner sku object is serialised; the wrapper class itself is not sent.
                json = JsonConvert.SerializeObject(produto_sku.sku)

                client.Proxy = Nothing
                client.Timeout = -1
                ' Because multipart is forced further down, this JSON travels as a form field
                ' named sku rather than as a raw body.
                request.AddParameter("sku", json)

                If produtosOperacoes.Produtos.DadosGerais.ImagemCaminho <> "" Then

                    ' The cached image name is the product code followed by the store id and .jpg,
                    ' so product 123 in store 4 becomes 1234.jpg. An existing file is reused
                    ' without downloading it again.
                    If Not File.Exists("C:\EvraFen\TempImg\" & produtosOperacoes.Produtos.DadosGerais.CodigoProduto & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then

                        ' A failed download is swallowed. The SKU is still sent, just without an
                        ' image.
                        Try
                            If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=" & produtosOperacoes.Produtos.DadosGerais.ImagemCaminho, "C:\EvraFen\TempImg\" & produtosOperacoes.Produtos.DadosGerais.CodigoProduto & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg") Then

                                copiouArquivo = True

                            End If
                        Catch ex As Exception
                        End Try

                    Else

                        copiouArquivo = True

                    End If

                End If

                ' The image is attached as the file part only when it was found in the cache or
                ' downloaded successfully above.
                If copiouArquivo Then

                    request.AddFile("file", "C:\EvraFen\TempImg\" & produtosOperacoes.Produtos.DadosGerais.CodigoProduto & licenca.Cliente(0).DadosFiscais.IdLoja & ".jpg", Nothing)

                End If

                ' Multipart form data is forced even when no file is attached, so the request
                ' keeps the same shape either way.
                request.AlwaysMultipartFormData = True
                request.AddHeader("Content-Disposition", "form-data; name='sku'")

                request.AddHeader("Authorization", "bearer " & _token.Access_token)
                Dim response As RestSharp.IRestResponse = client.Execute(request)

                If trataRetornoIFood(response) Then

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception

            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Reads one category of the merchant's menu by id. If trataRetornoIFood rejects the response,
    ''' the method returns a freshly constructed, empty cls_cadastro_produto_geral instead of
    ''' Nothing.
    ''' </summary>
    Public Async Function CarregaItensCategoriaAsync(idCategoria As String) As Task(Of cls_cadastro_produto_geral)

        Try

            Dim retornoCategoriasIFood As cls_cadastro_produto_geral = New cls_cadastro_produto_geral

            If GerarToken() = False Then

                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            Else

                Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/merchants/" & _merchandId & "/menus/categories/" & idCategoria)


                Dim request As RestSharp.RestRequest = New RestSharp.RestRequest(Method.GET)

                client.Proxy = Nothing
                request.AddHeader("Authorization", "bearer " & _token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("content-type", "application/x-www-form-urlencoded")
                Dim response As RestSharp.IRestResponse = client.Execute(request)

                If trataRetornoIFood(response) Then

                    retornoCategoriasIFood = JsonConvert.DeserializeObject(Of cls_cadastro_produto_geral)(response.Content)

                End If

                Return retornoCategoriasIFood

            End If

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Reads every menu category of the merchant. A rejected response yields an empty list rather
    ''' than Nothing.
    ''' </summary>
    Public Async Function CadastroCarregaListagemCategorias() As Task(Of List(Of cls_cadastro_produto_geral))

        Try

            Dim retornoCategoriasIFood As List(Of cls_cadastro_produto_geral) = New List(Of cls_cadastro_produto_geral)

            If GerarToken() = False Then

                Throw New Exception("Erro ao obter o Token: " & _ocorrencia)

            Else

                Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v1.0/merchants/" & _merchandId & "/menus/categories")

                Dim request As RestSharp.RestRequest = New RestSharp.RestRequest(Method.GET)

                ' Replaces the shared eventoPolling list with a new empty one, so any events it
                ' held are discarded as a side effect of listing categories.
                eventoPolling = New List(Of cls_evento_polling)

                client.Proxy = Nothing
                request.AddHeader("Authorization", "bearer " & _token.Access_token)
                request.AddHeader("cache-control", "no-cache")
                request.AddHeader("accept", "application/json")
                request.AddHeader("content-type", "application/x-www-form-urlencoded")
                Dim response As RestSharp.IRestResponse = client.Execute(request)

                If trataRetornoIFood(response) Then

                    retornoCategoriasIFood = JsonConvert.DeserializeObject(Of List(Of cls_cadastro_produto_geral))(response.Content)

                End If

                Return retornoCategoriasIFood

            End If

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    Public Async Function PedidoPronto(correlationId As String) As Task(Of Boolean)

        Try
            ' The order id goes in the path of the v2.0 readyToDeliver status endpoint, and the
            ' POST carries no body.
            Dim client = New RestClient(GwEnum.UrlIfoodPos & "/v2.0/orders/" & correlationId & "/statuses/readyToDeliver")
            'ORDERUID     Identificador global do pedido, utilizado para confirmação e detalhe do pedido

            Dim request As RestSharp.RestRequest
            request = New RestSharp.RestRequest(Method.POST)
            Dim response As RestSharp.IRestResponse
            Dim produtoCategoria As cls_produtos = New cls_produtos
            ' The token is obtained only after the client is built. It must be obtained before the
            ' Authorization header is added, since that header reads _token.
            If GerarToken() = False Then Throw New Exception("Erro ao obter o Token: " & _ocorrencia)
            request.Parameters.Clear()
            request.AddHeader("Authorization", "Bearer " & _token.Access_token)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")

            response = client.Execute(request)
            If trataRetornoIFood(response) Then

                Return True

            End If
            ' False means the call completed but trataRetornoIFood did not accept the response;
            ' transport or token errors surface as exceptions instead.
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Function

End Class
