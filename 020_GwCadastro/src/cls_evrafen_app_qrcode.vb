' Keeps the store's QR-code rows in the MySQL table gw_mobile_qrcode: it builds the text each QR
' code should carry for a table and ordering point, stores it, lists the rows and soft-deletes
' them. The constructor loads the license and the server settings. Every method then scopes its
' SQL by the IdLoja of the license's first client, so construction must succeed before any other
' call. Gravar picks a link by application, shortens it through a remote service where needed,
' then finds or inserts the row and updates it with store names, operator, time and link. No
' method deletes rows: Excluir sets excluido=1, and every select here filters on excluido=0.
Option Compare Text
Imports RestSharp
Imports RestSharp.Serializers
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Serialization
Imports CytaRio

Public Class cls_evrafen_app_qrcode

    ''' <summary>
    ''' Filled in the constructor; Cliente.Item(0).DadosFiscais supplies the IdLoja that scopes each
    ''' select and soft delete, plus the Fantasia and RazaoSocial that Gravar writes.
    ''' </summary>
    Private licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Runs all SQL here, always through the Mysql connection type against "evrafen", and also does
    ''' the encryption, link shortening and web calls.
    ''' </summary>
    Private utilitarios As CytaRio.Funcoes

    ''' <summary>
    ''' Both loads happen here, so a missing license or server setting stops construction rather
    ''' than failing later inside a query; the rethrown Exception carries only the original message.
    ''' </summary>
    Sub New()
        Try
            licenca = New GwLicenca.Gw.Licenca
            utilitarios = New CytaRio.Funcoes
            licenca.ObterDadosLicenca()
            utilitarios.ObterConfigServidor()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so text can sit between single quotes in the
    ''' statements below; for example a\b'c becomes a\\b''c. Nothing comes back as Nothing, which
    ''' concatenates as empty text.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "Métodos obselentos"

    ''' <summary>
    ''' Soft-deletes one row by id, but only if it belongs to the license's store and is still live,
    ''' stamping the operator and the time. An id that matches nothing simply updates no row, since
    ''' the affected count is not checked.
    ''' </summary>
    Public Sub Excluir(ByVal idRegistro As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_mobile_qrcode set excluido=1,codigo_operador='" & codigoOperador &
                                                    "',nome_operador='" & EscaparSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                    "' where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes every live row of the store for one application, ordering point and menu. The
    ''' empty defaults are compared literally, so they hit only rows whose local_pedido and cardapio
    ''' are empty strings, not all rows.
    ''' </summary>
    Public Sub Excluir(ByVal aplicativo As GwEnum.Enuns.AplicativosGw, ByVal codigoOperador As Long, ByVal nomeOperador As String, Optional ByVal localPedido As String = "", Optional ByVal cardapio As String = "")
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_mobile_qrcode set excluido=1,codigo_operador='" & codigoOperador &
                                                    "',nome_operador='" & EscaparSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                    "' where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and local_pedido='" & EscaparSql(localPedido) &
                                                    "' and cardapio='" & EscaparSql(cardapio) & "' and aplicativo='" & aplicativo.ToString & "'",
                                                    CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores one QR code per store, table and ordering point. With isLinkPedido False, the
    ''' key-value payload is encrypted, wrapped in an app deep link and shortened through
    ''' GeraLinkFireBase. With True, a plain store URL carrying mesa, setor_cardapio and
    ''' setor_trabalho is stored as it is.
    ''' </summary>
    Public Sub Gravar(ByVal localPedido As String, ByVal mesa As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal cardapio As String, ByVal isLinkPedido As Boolean)
        Try
            Dim dt As New DataTable
            ' Example: mesa 7 at local BAR gives IDLOJA= followed by the store id, then
            ' ;MESA=7;LOCALPEDIDO=BAR;ENTREGARMESA=0, before any encryption.
            Dim qrCode As String = "IDLOJA=" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ";MESA=" & mesa & ";LOCALPEDIDO=" & localPedido & ";ENTREGARMESA=0"
            Dim id As Long = 0
            If Not isLinkPedido Then
                qrCode = utilitarios.Criptografar(qrCode, "<CHAVE_CRIPTOGRAFIA>")
                qrCode = "https://links.example/?link=https://links.example/app?param=" & qrCode & "&apn=com.example.app&amv=3&ibi=com.example.app&isi=<APP_STORE_ID>&ius=gw&efr=1"
                qrCode = GeraLinkFireBase(qrCode)
            Else
                qrCode = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?mesa=" & mesa & "&posicao=0&setor_cardapio=" & cardapio & "&setor_trabalho=" & localPedido & "&solicitacao=0"
            End If
            ' The key is store, table and local only, so a live row saved by the newer overload
            ' for the same values is reused whatever its aplicativo or cardapio, and its qrcode is
            ' replaced.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mobile_qrcode where excluido=0 and " &
                        "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and mesa='" & mesa & "' and local_pedido='" & EscaparSql(localPedido) & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            If dt.Rows.Count > 0 Then
                id = dt.Rows(0).Item("id")
            Else
                ' The insert fills only the key columns; the id is read back with the same select,
                ' and the shared update below fills the rest for new and existing rows alike.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_mobile_qrcode " &
                        "(idloja,mesa,local_pedido) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & mesa &
                        "','" & EscaparSql(localPedido) & "')", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mobile_qrcode where excluido=0 and " &
                        "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and mesa='" & mesa & "' and local_pedido='" & EscaparSql(localPedido) & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                If dt.Rows.Count > 0 Then
                    id = dt.Rows(0).Item("id")
                Else : Throw New Exception("Registro não encontrado!")
                End If
            End If
            ' Runs in both branches, so saving again also refreshes the store names from the
            ' license along with operator, time and link.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_mobile_qrcode set fantasia='" & EscaparSql(licenca.Cliente.Item(0).DadosFiscais.Fantasia) & "',razao='" & EscaparSql(licenca.Cliente.Item(0).DadosFiscais.RazaoSocial) &
                                                        "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparSql(nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                        "',qrcode='" & EscaparSql(qrCode) & "' where id='" & id & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The row key also includes aplicativo and cardapio. Every link except MobileSoftBelnonexComanda
    ''' is passed through the short-link service.
    ''' </summary>
    Public Sub Gravar(ByVal localPedido As String, ByVal mesa As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String, ByVal cardapio As String, ByVal aplicativo As GwEnum.Enuns.AplicativosGw)
        ' The link is built first, so an unsupported application fails before any row is inserted;
        ' only then is the row found or created and updated.
        Try
            Dim dt As New DataTable
            ' Only EvraFenApp uses this payload, and here its LOCALPEDIDO field is filled from
            ' cardapio.
            Dim link As String = "IDLOJA=" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ";MESA=" & mesa & ";LOCALPEDIDO=" & cardapio & ";ENTREGARMESA=0"
            Dim id As Long = 0
            Select Case aplicativo

                ' This link names the store only; mesa, localPedido and cardapio stay out of it
                ' but still form the row key.
                Case GwEnum.Enuns.AplicativosGw.CardapioDigital
                    link = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?cardapio_digital=true"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                ' Stores the table number itself as text, e.g. mesa 12 becomes "12", with no URL
                ' and no shortening.
                Case GwEnum.Enuns.AplicativosGw.MobileSoftBelnonexComanda
                    link = mesa
                ' EvraFenComanda, EvraFenAppComanda, Portaria and MobileSoftBelnonex share one
                ' query (mesa, posicao=0, setor_cardapio from cardapio, setor_trabalho from
                ' localPedido, solicitacao=0) and differ only in the trailing comanda,
                ' modulo=BALCAO and portaria flags.
                Case GwEnum.Enuns.AplicativosGw.EvraFenComanda
                    link = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?mesa=" & mesa & "&posicao=0&setor_cardapio=" & cardapio & "&setor_trabalho=" & localPedido & "&solicitacao=0&comanda=true&modulo=BALCAO"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                Case GwEnum.Enuns.AplicativosGw.EvraFenAppComanda
                    link = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?mesa=" & mesa & "&posicao=0&setor_cardapio=" & cardapio & "&setor_trabalho=" & localPedido & "&solicitacao=0&comanda=true"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                Case GwEnum.Enuns.AplicativosGw.Portaria
                    link = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?mesa=" & mesa & "&posicao=0&setor_cardapio=" & cardapio & "&setor_trabalho=" & localPedido & "&solicitacao=0&portaria=true"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                ' Delivery and PreCadastro links carry only the store id (PreCadastro adds
                ' PreCadastro=true), so every table saved for them gets the same link.
                Case GwEnum.Enuns.AplicativosGw.Delivery
                    link = $"https://loja.example/loja/{licenca.Cliente.Item(0).DadosFiscais.IdLoja}"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                Case GwEnum.Enuns.AplicativosGw.MobileSoftBelnonex
                    link = "https://loja.example/loja/" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "?mesa=" & mesa & "&posicao=0&setor_cardapio=" & cardapio & "&setor_trabalho=" & localPedido & "&solicitacao=0"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                Case GwEnum.Enuns.AplicativosGw.PreCadastro
                    link = $"https://loja.example/loja/{licenca.Cliente.Item(0).DadosFiscais.IdLoja}?PreCadastro=true"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                ' Unlike the older overload, the encrypted deep link is shortened with
                ' GeraLinkCurtoTiny rather than GeraLinkFireBase.
                Case GwEnum.Enuns.AplicativosGw.EvraFenApp
                    link = utilitarios.Criptografar(link, "<CHAVE_CRIPTOGRAFIA>")
                    link = "https://links.example/?link=https://links.example/app?param=" & link & "&apn=com.example.app&amv=3&ibi=com.example.app&isi=<APP_STORE_ID>&ius=gw&efr=1"
                    link = utilitarios.GeraLinkCurtoTiny(link)
                ' Any other enum value is rejected here, before the database is touched.
                Case Else : Throw New Exception("Aplicativo não Homologado!")
            End Select
            ' Key: store, table, local, application and menu. aplicativo.ToString stores the enum
            ' member's name, so renaming a member stops existing rows from matching.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mobile_qrcode where excluido=0" &
                                                          " And idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja &
                                                          "' and mesa='" & mesa &
                                                          "' and local_pedido='" & EscaparSql(localPedido) &
                                                          "' and aplicativo='" & aplicativo.ToString &
                                                          "' and cardapio='" & EscaparSql(cardapio) & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
            If dt.Rows.Count > 0 Then
                id = dt.Rows(0).Item("id")
            Else
                ' New rows get only the five key columns; the same select is repeated to read the
                ' generated id, and an empty result aborts before the update.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_mobile_qrcode" &
                                                         " (idloja,mesa,local_pedido,aplicativo,cardapio) values " &
                                                         "('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja &
                                                         "','" & mesa &
                                                         "','" & EscaparSql(localPedido) & "','" & aplicativo.ToString & "','" & EscaparSql(cardapio) & "')", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_mobile_qrcode where " &
                                                              "excluido=0" &
                                                              " and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja &
                                                              "' and mesa='" & mesa &
                                                              "' and local_pedido='" & EscaparSql(localPedido) &
                                                              "' and aplicativo='" & aplicativo.ToString &
                                                              "' and cardapio='" & EscaparSql(cardapio) & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
                If dt.Rows.Count > 0 Then
                    id = dt.Rows(0).Item("id")
                Else : Throw New Exception("Registro não encontrado!")
                End If
            End If
            ' It also runs for existing rows, so saving again replaces the link and stamps the
            ' current operator and time.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_mobile_qrcode set" &
                                                     " fantasia='" & EscaparSql(licenca.Cliente.Item(0).DadosFiscais.Fantasia) &
                                                     "',razao='" & EscaparSql(licenca.Cliente.Item(0).DadosFiscais.RazaoSocial) &
                                                     "',codigo_operador='" & codigoOperador &
                                                     "',nome_operador='" & EscaparSql(nomeOperador) &
                                                     "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() &
                                                     "',qrcode='" & EscaparSql(link) & "' where id='" & id & "'", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the short-link service for a SHORT suffix for a long dynamic link and returns its
    ''' shortLink. A non-200 status, a null deserialization result or an empty shortLink each throw
    ''' with the raw response body in the message.
    ''' </summary>
    Public Function GeraLinkFireBase(ByVal link As String) As String
        Try
            'https://firebasedynamiclinks.googleapis.com/v1/shortLinks?key= <API_KEY>
            Dim requisicao As New RestRequest(Method.POST)
            ' The link goes into the single-quoted JSON unchanged, so it must not itself contain a
            ' single quote.
            Dim corpo As String = "{'longDynamicLink':'" & link & "','suffix':{'option':'SHORT'}}"
            Dim resposta As IRestResponse
            Dim responseLink As New GwEnum.Retorno.FireBase

            requisicao.AddParameter("application/json", corpo, ParameterType.RequestBody)

            resposta = utilitarios.WebService("https://firebasedynamiclinks.googleapis.com/v1/shortLinks?key=<FIREBASE_API_KEY>", requisicao, 0, False)

            If resposta.StatusCode <> 200 Then Throw New Exception("Erro na geração do qrCode:" & vbCrLf & resposta.Content)
            responseLink = Newtonsoft.Json.JsonConvert.DeserializeObject(Of GwEnum.Retorno.FireBase)(resposta.Content)
            If IsNothing(responseLink) Then Throw New Exception("Retorno inválido na geração do link: " & resposta.Content)
            If responseLink.shortLink = "" Then Throw New Exception("Retorno inválido na geração do link: " & resposta.Content)
            ' Each successful call waits 500 ms before returning, so the older Gravar with
            ' isLinkPedido False takes at least that long per table.
            System.Threading.Thread.Sleep(500)
            Return responseLink.shortLink

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every column of the store's live rows for one application, ordering point and menu,
    ''' sorted by table; as in the second Excluir, the empty defaults are literal filters.
    ''' </summary>
    Public Function CarregaListagemLocaisPedido(ByVal aplicativo As GwEnum.Enuns.AplicativosGw, Optional ByVal localPedido As String = "", Optional ByVal cardapio As String = "") As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_mobile_qrcode where excluido=0 and " &
                                                            "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and aplicativo='" & aplicativo.ToString & "' and local_pedido='" & EscaparSql(localPedido) & "' and cardapio='" & EscaparSql(cardapio) & "' order by mesa asc", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives each distinct local_pedido of the store's live rows once, across all applications and
    ''' menus, sorted alphabetically.
    ''' </summary>
    Public Function CarregaLocaisPedidoAgrupado() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select local_pedido from gw_mobile_qrcode where excluido=0 And " &
                                                            "idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' group by local_pedido order by local_pedido asc", CytaRio.TipoConexaoBancoDados.Mysql, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
