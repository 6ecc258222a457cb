' Sends push notifications to the PDV API on the host in utilitarios.NomeServidor: one announces a
' product block, the other asks one comanda to clear its cart. Each method fills a msgNotificacao
' with fixed room, user and user_id, serializes it with Newtonsoft and posts it through
' utilitarios.WebServiceAsync. Being Async Sub, both return to the caller at the first Await, so
' callers cannot wait on them or catch their failures.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports GwAcesso
Imports MireVel
Imports GwEnum
Imports CytaRio
Imports Teclados
Imports GwDll
Imports GwDllNFC
Imports GwFidelidadeDll
Imports RestSharp
Imports GwEnum.Model
Imports System.Net.Http
Imports Newtonsoft.Json

Partial Public Class cls_produtos


    ''' <summary>
    ''' The comanda field is always 1 here, unlike NotificarLimpezaCarrinho, which sends the
    ''' caller's number.
    ''' </summary>
    Async Sub NotificarBloqueioProdutos()

        Try
            Dim Url = "http://" + utilitarios.NomeServidor + "/GwApiPdv/api/mensagempdv/bloqueioproduto"
            Dim ResponseString As String = ""
            Dim dados = New msgNotificacao
            With dados
                .comanda = 1
                .data = utilitarios.FormataDataHoraMysql(Date.Now)
                .msg = "BLOQUEIO DE PRODUTOS"
                .room = "notificacoes"
                .user = "EVRAFEN"
                .user_id = 9999
            End With
            ' Despite its name, ResponseString holds the outgoing JSON request body.
            ResponseString = JsonConvert.SerializeObject(dados)
            Dim response = Await utilitarios.WebServiceAsync(Url, New StringContent(ResponseString), HttpMethod.Post, "application/json")
            ' Only exactly 200 counts as success, so a 201 or 204 reply is treated as a failure
            ' and throws.
            If response.StatusCode <> Net.HttpStatusCode.OK Then
                Dim erro = Await response.Content.ReadAsStringAsync
                Throw New Exception("Não foi possível atualizar os produtos bloquedos os tablet/comandas! " & vbCrLf & " Segue o conteúdo retornado: " & erro)
            End If

        Catch ex As Exception
            ' Network errors and non-200 replies both end here and are logged, never rethrown.
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub

    ''' <summary>
    ''' pc becomes the comanda field and also appears in the error text.
    ''' </summary>
    Async Sub NotificarLimpezaCarrinho(pc As Integer)

        Try
            Dim Url = "http://" + utilitarios.NomeServidor + "/GwApiPdv/api/mensagempdv/limparcarrinho"
            Dim ResponseString As String = ""
            Dim dados = New msgNotificacao
            With dados
                .comanda = pc
                .data = utilitarios.FormataDataHoraMysql(Date.Now)
                .msg = "Limpar Carrinho"
                .room = "notificacoes"
                .user = "EVRAFEN"
                .user_id = 9999
            End With
            ResponseString = JsonConvert.SerializeObject(dados)
            Dim response = Await utilitarios.WebServiceAsync(Url, New StringContent(ResponseString), HttpMethod.Post, "application/json")
            If response.StatusCode <> Net.HttpStatusCode.OK Then
                Dim erro = Await response.Content.ReadAsStringAsync
                Throw New Exception("Não foi possível limpar carrinho do tablet " & pc & "! " & vbCrLf & " Segue o conteúdo retornado: " & erro)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub

End Class
