Imports CytaRio
Imports Newtonsoft.Json
Imports GwDllMonitorPedido
Imports System.Net
Imports GwEnum
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports GwCadastro.classes
Imports MireVel

Public Class frm_negociacao_ifood

    Dim utilitarios As CytaRio.Funcoes
    Dim configuracao As Configuracao.Funcoes
    Dim Disputa As HandshakeDispute
    Dim Mensagens As List(Of Dictionary(Of String, String))
    Public MerchantId As String
    Public JsonTeste As String
    Public Teste As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        tlViewOpcoes.OptionsSelection.MultiSelect = False
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Inicializa()

        If IsNothing(utilitarios) Then
            utilitarios = New CytaRio.Funcoes
        End If

        If IsNothing(configuracao) Then
            configuracao = New MireVel.Configuracao.Funcoes
        End If

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted MySQL
    ''' literal. For example, it's becomes it''s. A null value becomes an empty string.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub CriaColunasGrid()
        Inicializa()

        ' Grid Mensagens
        utilitarios.CriaColunaGridGeral(Me.grdViewMensagensCliente, Me.grdControlMensagensCliente, True, "Remetente", "Remetente", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        utilitarios.CriaColunaGridGeral(Me.grdViewMensagensCliente, Me.grdControlMensagensCliente, False, "Mensagem", "Mensagem", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

    End Sub

    Private Sub CarregarDisputas()

        Try

            Me.Wait(True)

            ' Pesquisa pelo ID do pedido no Cydarel
            Dim dtDisputas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_ifood_negociacao WHERE guid_pedido='" & EscaparSql(GuidPedido) & "' AND tipo='HANDSHAKE_DISPUTE'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            Dim dtVenda As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_ifood WHERE correlationId='" & EscaparSql(GuidPedido) & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            ' Only the first HANDSHAKE_DISPUTE row is used. JsonTeste is read only when Teste is
            ' set and the database has no row.
            If dtDisputas.Rows.Count > 0 Then
                Dim metadata = dtDisputas.Rows(0)("metadata")
                Disputa = JsonConvert.DeserializeObject(Of HandshakeDispute)(metadata)
            Else

                If Teste Then
                    Disputa = JsonConvert.DeserializeObject(Of HandshakeDispute)(JsonTeste)
                End If

            End If

            ' Without a dispute there is nothing to negotiate, so the form closes before any grid,
            ' gallery or timer is touched.
            If IsNothing(Disputa) Then
                Me.Close()
                Exit Try
            End If

            CarregaMensagens()
            CarregarOpcoes()
            CarregarEvidencias()
            AtivarBotoes(True)

            ' The timer starts only after Disputa is known to be set, because every tick reads
            ' Disputa.expiresAt.
            tmrTempoResposta.Enabled = True
            ' The message box stays disabled until a proposal tile is checked.
            memoMensagem.Enabled = False

            Me.Wait(False)

        Catch ex As Exception
            Me.Wait(False)
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Sub TempoExpira()
        utilitarios.ObterDataHoraServidor(False)
        ' The deadline is compared with the utility's server date-time, not the local clock.
        Dim dataDif = Disputa.expiresAt.Subtract(utilitarios.DataHoraServidor)

        If dataDif.TotalMinutes > 0 Then
            lblTempoResposta.Text = "Você possui " + dataDif.Minutes.ToString("D") + ":" + dataDif.Seconds.ToString("D") + " para responder o cliente."
        Else
            lblTempoResposta.Appearance.ForeColor = Color.Tomato
            lblTempoResposta.Text = "Tempo de resposta expirado! Não será mais possível negociar o cancelamento com este cliente."

            ' ** Desativa botões **
            AtivarBotoes(False)

            ' Stopping here means the expired state is applied once. The buttons stay disabled.
            tmrTempoResposta.Enabled = False
        End If

        ' Forces the label to repaint now, rather than waiting for the next paint.
        lblTempoResposta.Refresh()
        lblTempoResposta.Update()

    End Sub

    Private Sub AtivarBotoes(ativar As Boolean)
        btnAceitar.Enabled = ativar
        btnEnviar.Enabled = ativar
        btnRecusar.Enabled = ativar
        ' Both the buttons and their layout items are toggled, so the disabled look matches the
        ' blocked state.
        lciGrdOpcoes.Enabled = ativar

        lciBtnAceitar.Enabled = ativar
        lciBtnEnviar.Enabled = ativar
        lciBtnRecusar.Enabled = ativar
    End Sub

    Private Sub CarregaMensagens()

        If Not IsNothing(Disputa) Then
            Mensagens = New List(Of Dictionary(Of String, String))

            ' Inserindo primeira mensagem do cliente
            Mensagens.Add(New Dictionary(Of String, String) From {{"Cliente", Disputa.message}})

            Dim dt As New DataTable
            dt.Columns.Add("Remetente", GetType(String))
            dt.Columns.Add("Mensagem", GetType(String))
            dt.Columns.Add("Data", GetType(Date))

            If Mensagens.Count > 0 Then

                For Each msg As Dictionary(Of String, String) In Mensagens
                    ' Each dictionary holds one pair: the key is the sender and the value is the
                    ' text. Every row takes the dispute's createdAt.
                    dt.Rows.Add(msg.Keys(0), msg.Values(0), Disputa.createdAt)
                Next

            End If

            ' Clearing the source before assigning forces the grid to rebind to the new table.
            grdControlMensagensCliente.DataSource = Nothing
            grdControlMensagensCliente.DataSource = dt

            grdViewMensagensCliente.BestFitColumns()
        End If

    End Sub

    Private Sub CarregarOpcoesTempoEntrega(idOpcao As String)

        Try

            ' Only a time alternative with a matching id fills the combos. Otherwise the time
            ' group stays hidden.
            Dim alternativa = Disputa.alternatives.FirstOrDefault(Function(x) x.type = type.ADDITIONAL_TIME AndAlso x.id = idOpcao)

            If Not IsNothing(alternativa) Then

                cmbAddTempo.Properties.Items.Clear()
                ' The blank first entry is selected below, so the combo starts with empty text.
                ' EnviarContraProposta treats empty text as "not chosen".
                cmbAddTempo.Properties.Items.Add("")
                cmbMotivoAddTempo.Properties.Items.Clear()
                cmbMotivoAddTempo.Properties.Items.Add("")

                ' Motivo de atraso
                For Each item As NegotiationReasons In alternativa.metadata.allowedsAdditionalTimeReasons
                    ' Reasons are listed by their description. EnviarContraProposta maps the text
                    ' back with GetEnumPelaDescricao, so each description must be unique.
                    cmbMotivoAddTempo.Properties.Items.Add(utilitarios.GetDescricaoEnum(item))
                Next

                ' Opções de tempo a mais
                For Each minutos As Integer In alternativa.metadata.allowedsAdditionalTimeInMinutes
                    cmbAddTempo.Properties.Items.Add(minutos)
                Next

                cmbAddTempo.SelectedIndex = 0
                cmbMotivoAddTempo.SelectedIndex = 0

                lciOpcoesTempo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Sub CarregarOpcoes()

        ' Alternatives ( Opções de resposta )
        If Not IsNothing(Disputa) AndAlso Not IsNothing(Disputa.alternatives) Then

            If Disputa.alternatives.Count > 0 Then
                grdControlOpcoes.DataSource = Nothing

                Dim dtAlternatives As New DataTable
                dtAlternatives.Columns.Add("id", GetType(String))
                dtAlternatives.Columns.Add("valor", GetType(Decimal))
                dtAlternatives.Columns.Add("descricao", GetType(String))
                dtAlternatives.Columns.Add("check", GetType(Boolean))
                ' The enum is stored as Integer so PropostaSelecionada can compare it with CInt.
                ' EnviarContraProposta parses it back.
                dtAlternatives.Columns.Add("tipo", GetType(Integer))

                For Each item As DisputeAlternative In Disputa.alternatives

                    If item.type <> type.ADDITIONAL_TIME Then
                        ' Refund alternatives show maxAmount after conversion. The time
                        ' alternative has no amount and shows 0.
                        dtAlternatives.Rows.Add(item.id, utilitarios.ConvertInteiroParaMoeda(item.metadata.maxAmount.value), "Aceitar Reembolso De", False, item.type)
                    Else
                        dtAlternatives.Rows.Add(item.id, 0, "Pedir tempo adicional de entrega.", False, item.type)
                    End If

                Next

                grdControlOpcoes.DataSource = dtAlternatives
                ' With no alternatives the options grid stays hidden, because the designer sets
                ' its visibility to Never.
                lciGrdOpcoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

        End If

    End Sub

    Private Function ObterConfiguracaoIfood() As GwDllMonitorPedido.cls_funcoes_ifood_merchant_api_v1_0

        Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM mirevel_app WHERE merchant_id='" & EscaparSql(MerchantId) & "' AND excluido=0 ", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

        If dt.Rows.Count > 0 Then
            Dim ifood As New GwDllMonitorPedido.cls_funcoes_ifood_merchant_api_v1_0

            ' Only the first non-deleted settings row for the merchant is used.
            configuracao.ObterConfiguracaoIfood(CLng(dt.Rows(0)("id")))

            ifood.configuracoes.Geral.IfoodAuthorizationCode = configuracao.Geral.IfoodAuthorizationCode
            ifood.configuracoes.Geral.IfoodAuthorizationCodeVerifier = configuracao.Geral.IfoodAuthorizationCodeVerifier
            ifood.configuracoes.Geral.IfoodUserCode = configuracao.Geral.IfoodUserCode
            ifood.configuracoes.Geral.IfoodDataExpiraToken = configuracao.Geral.IfoodDataExpiraToken
            ifood.configuracoes.Geral.IfoodToken = configuracao.Geral.IfoodToken
            ifood.configuracoes.Geral.ifood_refreshToken = configuracao.Geral.ifood_refreshToken
            ifood.configuracoes.Geral.IfoodDataExpiracaoRefreshToken = configuracao.Geral.IfoodDataExpiracaoRefreshToken
            ifood.configuracoes.Geral.IfoodMerchantId = configuracao.Geral.IfoodMerchantId

            Return ifood
        Else
            ' Callers check for Nothing and stop with a message.
            Return Nothing
        End If

    End Function

    Private Sub TratarRetornoApi(webex As WebApiException)

        Try
            ' The status code picks the message. The API body is always appended so the user sees
            ' the platform's own text.
            Select Case webex.StatusCode
                Case System.Net.HttpStatusCode.Unauthorized
                    MessageBox.Show("Cliente não está dvidamente autenticado / autorizado. Verifique a chave da API. Segue Retorno da API: " & Environment.NewLine & webex.Content, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case System.Net.HttpStatusCode.NotFound
                    MessageBox.Show("O ID da Dispute fornecido não corresponde a nenhuma Dispute existente no sistema. Segue Retorno da API: " & Environment.NewLine & webex.Content, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case System.Net.HttpStatusCode.BadRequest
                    MessageBox.Show("Necessário informar o motivo do cancelamento. Segue Retorno da API: " & Environment.NewLine & webex.Content, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case CType(422, System.Net.HttpStatusCode)
                    MessageBox.Show("O Handshake da Disputa informada já foi finalizado e não é possível repetir o processo. Segue Retorno da API: " & Environment.NewLine & webex.Content, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("Erro desconhecido. Segue Retorno da API: " & Environment.NewLine & webex.Content, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Sub PropostaSelecionada()
        ' The layout is reset to its default first: accept and refuse visible, send and time
        ' options hidden. It is then switched only if a tile is checked.
        lciBtnEnviar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciOpcoesTempo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciBtnAceitar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        lciBtnRecusar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        memoMensagem.Enabled = False

        ' Only the first checked row is used, both here and in EnviarContraProposta.
        Dim rows() As Integer = tlViewOpcoes.GetCheckedRows

        If rows.Length > 0 Then

            memoMensagem.Enabled = True
            lciBtnAceitar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciBtnRecusar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciBtnEnviar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Dim rowAlternative As DataRow = tlViewOpcoes.GetDataRow(rows(0))

            If Not IsNothing(rowAlternative) Then
                If CInt(rowAlternative("tipo")) = type.ADDITIONAL_TIME Then
                    CarregarOpcoesTempoEntrega(rowAlternative("id"))
                End If
            End If

        End If

    End Sub

#Region "Coding"

    Dim _GuidPedido As String = String.Empty

    ''' <summary>
    ''' Must be set before the form is shown. Every query and insert keys on it.
    ''' </summary>
    Public Property GuidPedido As String
        Set(value As String)
            _GuidPedido = value
        End Set
        Get
            Return _GuidPedido
        End Get
    End Property

    Private Sub CarregarEvidencias()

        If Not IsNothing(Disputa) AndAlso Not IsNothing(Disputa.metadata) AndAlso Not IsNothing(Disputa.metadata.evidences) Then

            If Disputa.metadata.evidences.Count > 0 Then

                With galeriaControlEvidencias.Gallery
                    .ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
                    .ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Stretch
                    .UseMaxImageSize = True
                    .FixedImageSize = False
                    .ItemSize = New Size(300, 250)
                    .Groups(0).Items.Clear()
                End With

                ' Called for its side effect as well: it loads configuracao.Geral, whose
                ' IfoodToken authorizes the downloads below. If no settings row matches
                ' MerchantId, that token is never loaded for this merchant.
                Dim ifood = ObterConfiguracaoIfood()

                Dim count As Integer = 0
                ' These settings are process-wide. They affect every later WebRequest in the
                ' application, not only these downloads.
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                WebRequest.DefaultWebProxy = Nothing

                For Each midia As Media In Disputa.metadata.evidences

                    ' Non-image evidences are skipped. Count only increases for images, so
                    ' captions run Imagem 1, 2, 3 without gaps.
                    If midia.contentType.Contains("image") Then

                        count += 1

                        Using client As WebClient = New WebClient()
                            client.Headers.Add("Authorization", "Bearer " & configuracao.Geral.IfoodToken)
                            ' Each image is scaled to 200x200 whatever its aspect ratio.
                            galeriaControlEvidencias.Gallery.Groups(0).Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(New Bitmap(Image.FromStream(client.OpenRead(midia.url)), New Size(200, 200)), "Imagem " & count, "Imagem Enviada pelo Cliente"))
                        End Using

                    End If

                Next

            End If

        End If

    End Sub

    Private Sub frm_negociacao_ifood_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Inicializa()
        ' Inicializa must run first, because loading uses utilitarios and configuracao. Loading
        ' happens on Shown, so the form is already on screen while it waits.
        CarregarDisputas()
    End Sub

    Private Sub tlViewOpcoes_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tlViewOpcoes.ItemClick

        If Not IsNothing(e.Item) Then
            ' Checking is toggled by hand on click. The layout is then rebuilt from the checked
            ' state.
            e.Item.Checked = Not e.Item.Checked
            PropostaSelecionada()
        End If

    End Sub

    Private Sub grdViewMensagensCliente_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewMensagensCliente.CustomDrawCell

        Dim dRow As DataRow = grdViewMensagensCliente.GetDataRow(e.RowHandle)

        If Not IsNothing(dRow) Then

            ' Rows whose sender is "Loja" are right-aligned and bold, to set the store's replies
            ' apart from the customer's.
            If dRow("Remetente") = "Loja" Then
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                e.Appearance.Font = New Font(e.Appearance.Font, FontStyle.Bold)
            End If

        End If

    End Sub

    Private Sub tmrTempoResposta_Tick(sender As Object, e As EventArgs) Handles tmrTempoResposta.Tick
        TempoExpira()
    End Sub

    ''' <summary>
    ''' Async Sub cannot pass exceptions to the click handler, so every failure is handled inside.
    ''' </summary>
    Private Async Sub AceitarCancelamento()

        Try
            Dim ifood = ObterConfiguracaoIfood()

            If IsNothing(ifood) Then
                MessageBox.Show("Não foi possível obter as configurações do iFood!")
                Exit Sub
            End If

            ' When the dispute offers no accept reasons, no dialog is shown. The reason stays
            ' Nothing and the details stay empty.
            Dim reason As NegotiationReasons? = Nothing
            Dim detalhesMotivo As String = ""

            If Not IsNothing(Disputa.metadata) AndAlso Not IsNothing(Disputa.metadata.acceptCancellationReasons) Then

                If Disputa.metadata.acceptCancellationReasons.Count > 0 Then

                    Using frm As New frm_motivo_aceito_recusa
                        frm.MotivosAceitos = Disputa.metadata.acceptCancellationReasons
                        frm.Owner = Me
                        frm.ShowDialog()
                        reason = frm.Motivo
                        detalhesMotivo = frm.Detalhes
                    End Using

                End If

            End If

            Dim resposta = Await ifood.AceitarCancelamento(Disputa, reason, detalhesMotivo)

            ' Success is judged only by a "status" key in the response content. Any other shape is
            ' shown raw to the user.
            If CBool(resposta("content").ContainsKey("status")) Then
                ' A null reason goes through EscaparSql as an empty string, so it is stored as ''.
                ' Otherwise the enum name is stored.
                utilitarios.RealizaConecaoMysqlDataTable($"INSERT INTO gw_ifood_negociacao(id_disputa,id_evento,status,motivo,guid_pedido)VALUES('{EscaparSql(Disputa.disputeId)}'" &
                                                         $",'{EscaparSql(resposta("content")("id"))}','{EscaparSql(resposta("content")("status"))}','{EscaparSql(reason)}','{EscaparSql(GuidPedido)}')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                ' Only the accept path marks the local sale as cancelled. Refusals and
                ' counter-proposals leave gw_vendas_ifood unchanged.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_ifood set code='CANCELLED',status='Cancelado' where correlationId='" & EscaparSql(GuidPedido) & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                MessageBox.Show("Pedido cancelado com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("resposta não esperada! " & JsonConvert.SerializeObject(resposta), "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch webex As WebApiException

            TratarRetornoApi(webex)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Async Sub RecusarCancelamento()

        Try
            Dim detalhesMotivo As String = ""
            Dim reason As NegotiationReasons? = Nothing
            reason = NegotiationReasons.CLIENTE_NAO_CONCORDA_COM_O_CANCELAMENTO

            Using frm As New frm_motivo_aceito_recusa
                ' A refusal allows a single reason, and the combo is locked to it.
                frm.MotivosAceitos = New List(Of NegotiationReasons) From {NegotiationReasons.CLIENTE_NAO_CONCORDA_COM_O_CANCELAMENTO}
                frm.cmbMotivo.Enabled = False
                frm.Owner = Me
                frm.ShowDialog()
                reason = frm.Motivo
                detalhesMotivo = utilitarios.RemoveAcentuacao(frm.Detalhes, False, True, 250, False, False, False, False, False)
            End Using

            Dim ifood = ObterConfiguracaoIfood()

            If IsNothing(ifood) Then
                MessageBox.Show("Não foi possível obter as configurações do iFood!")
                Exit Sub
            End If

            Dim resposta = Await ifood.RecusarCancelamento(Disputa, reason, detalhesMotivo)

            If CBool(resposta("content").ContainsKey("status")) Then

                ' Unlike the accept path, this writes to gw_ifood_disputa and stores the typed
                ' details, not the reason, in motivo.
                utilitarios.RealizaConecaoMysqlDataTable($"INSERT INTO gw_ifood_disputa(id_disputa,id_evento,status,motivo,guid_pedido)VALUES('{EscaparSql(Disputa.disputeId)}'" &
                                                         $",'{EscaparSql(resposta("content")("id"))}','{EscaparSql(resposta("content")("status"))}','{EscaparSql(detalhesMotivo)}','{EscaparSql(GuidPedido)}')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                MessageBox.Show("Cancelamento rejeitado com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("resposta não esperada! " & JsonConvert.SerializeObject(resposta), "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch webex As WebApiException

            TratarRetornoApi(webex)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Async Sub EnviarContraProposta()

        Try
            Dim rows() As Integer = tlViewOpcoes.GetCheckedRows
            Dim dr As DataRow
            Dim id
            Dim tipo As type

            If rows.Length > 0 Then

                dr = tlViewOpcoes.GetDataRow(rows(0))

                If Not IsNothing(dr) Then
                    id = dr("id")

                    ' The tipo column holds the enum's integer value, so TryParse here reads a
                    ' numeric string such as "3".
                    If [Enum].TryParse(Of type)(dr("tipo").ToString, tipo) Then

                        Dim ifood = ObterConfiguracaoIfood()

                        If IsNothing(ifood) Then
                            MessageBox.Show("Não foi possível obter as configurações do iFood!")
                            Exit Sub
                        End If

                        Dim resposta As Dictionary(Of String, Object)

                        If tipo = type.ADDITIONAL_TIME Then

                            ' These checks rely on the blank first entry loaded in
                            ' CarregarOpcoesTempoEntrega.
                            If String.IsNullOrEmpty(cmbMotivoAddTempo.Text) Then
                                MessageBox.Show("Selecione uma justificativa para o pedido de mais tempo!")
                                cmbMotivoAddTempo.Focus()
                                Exit Sub
                            End If

                            If String.IsNullOrEmpty(cmbAddTempo.Text) Then
                                MessageBox.Show("Selecione a quantidade de tempo que precisa a mais para a entrega do pedido!")
                                cmbAddTempo.Focus()
                                Exit Sub
                            End If

                            Dim motivo = utilitarios.GetEnumPelaDescricao(Of NegotiationReasons)(cmbMotivoAddTempo.Text)
                            resposta = Await ifood.ContraPropostaTipoTempoAdicional(Disputa, dr("id"), tipo, cmbAddTempo.Text, motivo)

                        Else
                            Dim valor As String = utilitarios.FormataMoedaBrasil(CDec(dr("valor")), True, 2).Replace(",", "")
                            resposta = Await ifood.ContraPropostaTipoReembolso(Disputa, dr("id"), tipo, valor)
                        End If

                        If CBool(resposta("content").ContainsKey("status")) Then

                            utilitarios.RealizaConecaoMysqlDataTable($"INSERT INTO gw_ifood_disputa(id_disputa,id_evento,status,motivo,guid_pedido)" &
                                                                    $"VALUES('{EscaparSql(Disputa.disputeId)}'" &
                                                                    $",'{EscaparSql(resposta("content")("id"))}','{EscaparSql(resposta("content")("status"))}','{EscaparSql(dr("motivo"))}','{EscaparSql(GuidPedido)}')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                            MessageBox.Show("Proposta enviada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()

                        Else
                            MessageBox.Show($"resposta não esperada! {JsonConvert.SerializeObject(resposta)}", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If

                End If

            End If

        Catch webex As WebApiException

            TratarRetornoApi(webex)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.MonitorPedidos, True)
        End Try

    End Sub

    Private Sub btnAceitar_Click(sender As Object, e As EventArgs) Handles btnAceitar.Click
        AceitarCancelamento()
    End Sub

    Private Sub btnRecusar_Click(sender As Object, e As EventArgs) Handles btnRecusar.Click
        RecusarCancelamento()
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        EnviarContraProposta()
    End Sub

#End Region

End Class
