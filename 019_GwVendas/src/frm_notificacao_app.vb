' Runs a point-of-sale window for sending text notifications to a server API, listing the
' notifications already sent and, for the focused one, the numbered entries that read it. When the
' form is shown, FormLoad sets the title, embeds the on-screen keyboard, clears the input and
' loads both grids. Gravar validates and confirms the text, serializes a msgNotificacao to JSON,
' POSTs it, and reloads the list on success. NovaMsgRecebida parses an incoming message and
' reloads the list when the message came from another terminal number. ConexaoRealizada and
' Desconectou share the conectado flag.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Calendar
Imports DevExpress.XtraGrid.Views.Grid
Imports GwEnum.Model
Imports GwUtil
Imports GwFinanceiro.gw_financeiro
Imports CytaRio.utilitarios
Imports GwFiscal.gw_fiscal
Imports Newtonsoft.Json
Imports System.Net.Http

Public Class frm_notificacao_app

    ''' <summary>
    ''' Set to True by ConexaoRealizada and back to False by Desconectou.
    ''' </summary>
    Private conectado As Boolean = False
    ''' <summary>
    ''' Created at most once by IncluiTeclado and hosted inside pnTeclado as a child control.
    ''' </summary>
    Dim formTeclado As frm_teclado_alfanumerico
    Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGrid()
        configuracao.MelhoraPerfomance(Me)

    End Sub

    ''' <summary>
    ''' Field names given here must match the columns of the DataTables bound in
    ''' CarregaListagemNotificacao and CarregaMensagemLida; CarregaMensagemLida also reads "lote"
    ''' from the focused message row.
    ''' </summary>
    Sub CriaGrid()

        Try


            utilitarios.CriaColunaGridGeral(grdViewMensagem, grdControlMensagem, True, "operador_envio", "Operador", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewMensagem, grdControlMensagem, False, "datahora", "Data Envio", DevExpress.Utils.FormatType.Custom, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewMensagem, grdControlMensagem, False, "msg", "Mensagem", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewMensagem, grdControlMensagem, False, "lote", "Lote", DevExpress.Utils.FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewMensagem.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewComanda, grdControlComanda, True, "pc", "Nº", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewComanda, grdControlComanda, False, "datahorarep", "Data Leitura", DevExpress.Utils.FormatType.Custom, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewComanda.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub Fechar()

        Try


        Catch ex As Exception

        End Try

        ' Hides instead of closing, so the instance, its grids and its embedded keyboard stay
        ' alive for reuse.
        Me.Hide()

    End Sub

    Sub FormLoad()

        Try

            txtTitulo.lblTituloBrancoSuperior.Text = "  Notificação App"

            IncluiTeclado()

            ' The keyboard is created either way; this only controls whether its layout item is
            ' shown, which happens on touch screens alone.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else

                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End If

            ' Clears the input before loading the list; loading the list also fills the read grid
            ' for the focused row.
            NovoForm()
            CarregaListagemNotificacao()


            ConexaoSocketIo()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub ConexaoSocketIo()

        Try

            Dim objExibeMsgApp As New GwEnum.Model.msgNotificacao

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub NovaMsgRecebida(eMsg As Object)

        Try

            If IsNothing(eMsg) Then Exit Sub

            Dim connote As New GwEnum.Model.msgNotificacao

            ' Removes "{[" and "]}", then every remaining square bracket, so a payload such as
            ' [{"comanda":3,"msg":"oi"}] becomes {"comanda":3,"msg":"oi"}; brackets inside the
            ' message text are removed too.
            Dim texto As String = eMsg.ToString.Replace("{[", "")
            texto = texto.Replace("]}", "")
            texto = texto.Replace("[", "")
            texto = texto.Replace("]", "")

            connote = JsonConvert.DeserializeObject(Of msgNotificacao)(texto)

            ' Reloads only for messages from a different terminal number, because this terminal's
            ' own sends are reloaded by Gravar after a successful POST.
            If connote.comanda <> licenca.Cliente(0).DadosFiscais.NumeroCaixa Then
                CarregaListagemNotificacao()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub Desconectou()

        Try
            conectado = False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub ConexaoRealizada()

        Try

            conectado = True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub IncluiTeclado()

        Try

            ' Prevents a second keyboard instance when FormLoad runs again.
            If Not IsNothing(formTeclado) Then Exit Sub

            formTeclado = New frm_teclado_alfanumerico

            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.NOTIFICACAO_APP_MENSAGEM

            ' A Form must have TopLevel set to False before it can be added to another control's
            ' Controls collection; WinForms throws otherwise.
            formTeclado.TopLevel = False
            pnTeclado.Controls.Clear()
            pnTeclado.Controls.Add(formTeclado)
            formTeclado.Show()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try

    End Sub

    Sub CarregaListagemNotificacao()

        Try
            ' Rebinding resets the grid, so the read list is refreshed afterwards for whichever
            ' row is focused after the rebind.
            grdControlMensagem.DataSource = vendasFuncoes.NotificacaoAppListegam()

            grdViewMensagem.BestFitColumns()

            CarregaMensagemLida()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub NovoForm()

        Try
            txtMensagem.Text = ""
            txtMensagem.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub CarregaMensagemLida()

        Try

            ' With no messages the read grid is not touched and keeps whatever it last showed.
            If grdViewMensagem.RowCount <= 0 Then Exit Sub

            Dim drLinha As DataRow = grdViewMensagem.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            ' The lote value goes through ToString before CLng, so a null lote gives an empty
            ' string and the conversion throws, which is logged by the Catch.
            grdControlComanda.DataSource = vendasFuncoes.NotificacaoAppListegamLeitura(CLng(drLinha("lote").ToString))

            grdViewComanda.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Sub StatusConexao()

        Try


        Catch

        End Try

    End Sub

    Private Sub frm_notificacao_app_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FormLoad()
    End Sub

    Private Sub frm_notificacao_app_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Keys are ignored while Gravar has the form disabled during a send.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If

        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub txtMensagem_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMensagem.KeyDown

        ' Enter sends the message immediately, the same as F5 or the save button.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If

    End Sub

    Private Sub GwBotaoMenuFechar1_Click(sender As Object, e As EventArgs) Handles GwBotaoMenuFechar1.Click
        Fechar()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoForm()
    End Sub

    Private Sub grdViewMensagem_Click(sender As Object, e As EventArgs) Handles grdViewMensagem.Click
        CarregaMensagemLida()
    End Sub

    Private Sub grdViewMensagem_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewMensagem.KeyUp
        ' Handled on KeyUp, so the grid has already moved focus to the new row before the read
        ' list is loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaMensagemLida()
        End If
    End Sub

    Private Sub tmrStatus_Tick(sender As Object, e As EventArgs) Handles tmrStatus.Tick
        StatusConexao()
    End Sub

    ''' <summary>
    ''' Being Async Sub, control returns to the caller at the first Await. The form stays disabled
    ''' until the request finishes, and each exit path below re-enables it, including the Catch.
    ''' </summary>
    Public Async Sub Gravar()

        Try

            Me.Enabled = False

            ' Builds the endpoint from the configured server name on every call.
            Dim ws As String = "http://" & utilitarios.NomeServidor & "/GwApiPdv/api/mensagempdv/enviarmensagem"
            Dim Content As String = ""

            ' Rejects text that is empty after accent removal with these options; the text
            ' actually sent is cleaned again below with different arguments.
            If utilitarios.RemoveAcentuacao(txtMensagem.Text, False, True, 0L, False, True, False, False, False) = "" Then
                Me.Enabled = True
                MessageBox.Show("Mensagem inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMensagem.Focus()
                Exit Sub
            End If

            If MessageBox.Show("Você confirma o envio desta mensagem?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Me.Enabled = True
                Exit Sub
            End If

            Dim msg As New GwEnum.Model.msgNotificacao
            With msg

                ' A terminal number that cannot be converted to Integer throws here and is logged
                ' by the Catch.
                .comanda = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)

                ' Sends the current local time as a MySQL-formatted date string.
                .data = utilitarios.FormataDataHoraMysql(Date.Now)
                .msg = utilitarios.RemoveAcentuacao(txtMensagem.Text, False, True, 99L, True, True, False, False, False)
                .room = "notificacoes"
                .user = vendasFuncoes.Abertura.NomeOperadorAbertura
                .user_id = CStr(vendasFuncoes.Abertura.CodigoOperadorAbertura)

            End With

            Content = JsonConvert.SerializeObject(msg)

            ' POSTs the serialized JSON as the body, with "application/json" as the content type.
            Dim resposta = Await utilitarios.WebServiceAsync(ws, New StringContent(Content), HttpMethod.Post, "application/json", Nothing)

            ' Only status 200 counts as success; any other status, including other 2xx codes,
            ' takes the error path.
            If resposta.StatusCode = Net.HttpStatusCode.OK Then

                CarregaListagemNotificacao()

                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                NovoForm()

            Else

                Dim respostaRequisicao As String = Await resposta.Content.ReadAsStringAsync
                ' On 500 the body is read as a WebServiceException and its message is shown. If
                ' the body deserializes to Nothing, execution falls through to the generic
                ' exception; if the body is not valid JSON, deserialization throws and the Catch
                ' logs it.
                If resposta.StatusCode = Net.HttpStatusCode.InternalServerError Then

                    Dim exception As WebServiceException = JsonConvert.DeserializeObject(Of WebServiceException)(respostaRequisicao)

                    If Not IsNothing(exception) Then
                        Me.Enabled = True
                        MessageBox.Show(exception.ExceptionMessage, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                End If

                ' Carries the raw response body to the Catch, which re-enables the form and logs
                ' it.
                Throw New Exception("Não foi possível concluir a requisição! Segue o conteúdo retornado: " & respostaRequisicao)
            End If

            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
