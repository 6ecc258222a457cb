Imports GwDllMonitorPedido
Imports CytaRio

Public Class frm_cancelar_pedido_ifood_merchant2

    ''' <summary>
    ''' Componentes globais utilizados por este formulário
    ''' </summary>

    Private ifoodMerchantV1_0 As cls_funcoes_ifood_merchant_api_v1_0
    Private openDelyvery As cls_funcoes_open_delivery
    Private pedidos As FuncoesApp.Funcoes
    Private utilitario As New CytaRio.Funcoes
    ''' <summary>
    ''' Must be set before the form is shown. If it is empty, CancelarPedido hides the form without
    ''' sending anything.
    ''' </summary>
    Public PedidoId As String = "" 'Recebe o ID do pedido que deve ser cancelado
    Public NumPedido As String = ""
    Public Player As PlayerAppEnum
    Public Apps As DataTable


    Private Sub NovoForm()

        Try

            ' Carrega valores do combo.
            CarregaCombo()

            ' Limpa o campo do motivo
            txtMotivo.Text = ""

            ' Coloca o foco no campo do motivo
            txtMotivo.Focus()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub CarregaCombo()
        Try

            ' Clearing first keeps items from being duplicated when NovoForm runs again after
            ' Shown, F3 or Novo.
            cmbMotivoCodigo.Properties.Items.Clear()

            cmbMotivoCodigo.Properties.Items.Add("501 - PROBLEMAS DE SISTEMA")
            cmbMotivoCodigo.Properties.Items.Add("502 - PEDIDO EM DUPLICIDADE")
            cmbMotivoCodigo.Properties.Items.Add("503 - ITEM INDISPONÍVEL")
            cmbMotivoCodigo.Properties.Items.Add("504 - RESTAURANTE SEM MOTOBOY")
            cmbMotivoCodigo.Properties.Items.Add("505 - CARDÁPIO DESATUALIZADO")
            cmbMotivoCodigo.Properties.Items.Add("506 - PEDIDO FORA DA ÁREA DE ENTREGA")
            cmbMotivoCodigo.Properties.Items.Add("507 - CLIENTE GOLPISTA / TROTE")
            cmbMotivoCodigo.Properties.Items.Add("508 - FORA DO HORÁRIO DO DELIVERY")
            cmbMotivoCodigo.Properties.Items.Add("509 - DIFICULDADES INTERNAS DO RESTAURANTE")
            cmbMotivoCodigo.Properties.Items.Add("511 - ÁREA DE RISCO")
            cmbMotivoCodigo.Properties.Items.Add("512 - RESTAURANTE ABRIRÁ MAIS TARDE")
            ' Starts with no selection, so the code check in CancelarPedido forces the operator to
            ' choose one.
            cmbMotivoCodigo.SelectedIndex = -1

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the same instance can be shown again. The ids are cleared, so
    ''' the caller must set them again before the next use.
    ''' </summary>
    Private Sub Fechar()

        Try


            ' Se o form estiver visivel
            If Me.Visible = True Then

                ' Limpa p id do pedido
                PedidoId = ""

                ' Limpa o numero do pedido
                NumPedido = ""

                ' Oculta este form
                Hide()

            End If

        Catch ex As Exception

            ' Exibe uma mensagem amigável ao usuário
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Checks run in this order: order id, order number, description, code, then confirmation. The
    ''' confirmation prompt defaults to No, so pressing Enter does not cancel the order.
    ''' </summary>
    Private Sub CancelarPedido()

        Try

            ' Se ID do pedido for vazio
            If PedidoId = "" Then

                'Exibe mensagem amigável ao usuário
                MessageBox.Show("Não foi possível selecionar id do pedido!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Fecha este form
                Fechar()

                ' Sai desta sub rotina
                Exit Sub

            End If

            ' Se o número do pedido estiver vazio
            If NumPedido = "" Then

                ' Exibe uma mensagem amigável ao usuário
                MessageBox.Show("Não foi possível selecionar número do pedido!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Fecha este form
                Fechar()

                ' Sai desta sub rotina
                Exit Sub

            End If

            ' Valida o campo do motivo
            If txtMotivo.Text = "" Or String.IsNullOrEmpty(txtMotivo.Text) Then

                ' Exibe uma mensagem amigável ao usuário
                MessageBox.Show("Informe uma descrição para o motivo da exclusão!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Coloca o foco no campo do motivo
                txtMotivo.Focus()

                ' Sai desta sub rotina
                Exit Sub

            End If

            ' Valida o código do motivo
            If cmbMotivoCodigo.SelectedIndex = -1 Then


                ' Exibe uma mensagem amigável ao usuário
                MessageBox.Show("Informe um código de exclusão!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Coloca o foco no código do motivo
                cmbMotivoCodigo.Focus()

                ' Sai desta sub rotina
                Exit Sub

            End If

            ' Pede confirmação ao usuário para cancelar o pedido
            If MsgBox("Você confirma o cancelamento deste pedido?" & vbNewLine _
                      & "Nº: " & NumPedido, MsgBoxStyle.YesNo + vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then

                ' Sai desta sub rotina
                Exit Sub

            End If

            ' Created on first use and kept for later cancellations from this same instance.
            If IsNothing(ifoodMerchantV1_0) Then

                ifoodMerchantV1_0 = New cls_funcoes_ifood_merchant_api_v1_0

            End If

            If IsNothing(pedidos) Then

                pedidos = New FuncoesApp.Funcoes

            End If

            If IsNothing(utilitario) Then

                utilitario = New CytaRio.Funcoes

            End If

            Dim motivo As String = utilitario.RemoveAcentuacao(txtMotivo.Text, False, True, 0, False, False, False, False, False)
            ' Takes the text before the first space as the code, e.g. "503 - ITEM INDISPONÍVEL"
            ' gives "503". Every combo item must start with its code followed by a space.
            Dim codigoMotivo As String = cmbMotivoCodigo.Text.Split(New [Char]() {" "c})(0).Trim
            Dim resultado As Boolean = False


            Select Case Player


                Case PlayerAppEnum.IFOOD_2


                    ' Result blocks the UI thread until the request finishes. On a false result
                    ' the form stays open and shows no message, so the operator can retry.
                    resultado = ifoodMerchantV1_0.SetRequestCancellation(PedidoId, motivo, codigoMotivo).Result

                    If resultado Then

                        ' The order is marked cancelled locally only after the platform has
                        ' accepted the request.
                        Call pedidos.AlterarStatusPedido(StatusPollingEnum.CANCELLED, PedidoId)

                        MessageBox.Show("Pedido cancelado com sucesso!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Fecha este form
                        Fechar()

                    End If


                Case PlayerAppEnum.OPEN_DELIVERY


                    ' Apps must have the columns empresa and id. Every Open Delivery app row is
                    ' tried, and the status is set to cancelled each time one of them succeeds.
                    Dim listaApps As DataRow() = Apps.Select("empresa='OPEN DELIVERY'")

                    For Each dr As DataRow In listaApps

                        Dim openDelivery As cls_funcoes_open_delivery = pedidos.ObterInstanciaOpenDelivery(dr("id"))

                        resultado = openDelivery.CancelarPedido(PedidoId, motivo, codigoMotivo)

                        If resultado Then

                            Call pedidos.AlterarStatusPedido(StatusPollingEnum.CANCELLED, PedidoId)

                        End If

                    Next

                    ' Fecha este form
                    Fechar()


                Case Else

                    Fechar()

            End Select

        Catch ex As Exception

            ' Exibe uma mensagem amigável ao usuário
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub frm_cancelar_pedido_ifood_merchant2_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Chama rotina para iniciar um form novo registro
        NovoForm()

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick

        ' Chama rotina para iniciar um form novo registro
        NovoForm()

    End Sub

    Private Sub btnSair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick

        ' Fecha este Form
        Fechar()

    End Sub

    ''' <summary>
    ''' This only receives keys while an editor has focus because KeyPreview is set on the form.
    ''' </summary>
    Private Sub frm_cancelar_pedido_ifood_merchant2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Se for pressionada a tecla F3 executa um novo registro
        If e.KeyCode = Keys.F3 Then NovoForm()

        ' Se for pressionada a tecla Esc fecha este form
        If e.KeyCode = Keys.Escape Then Fechar()

    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick

        ' Executa rotina para cancelar o pedido
        Call CancelarPedido()

    End Sub
End Class
