' Test form that drives two back ends: the FuncoesPedidosIFOOD monitor for order-event actions,
' and the Funcoes object, through its CadastroApp member, for menu catalog work and order
' retrieval. Each Click handler at the end of the class calls one Public Sub. That Sub makes one
' library call, usually with fixed test values or the text of form fields, and reports the outcome
' in a message box. The six actions from Acknowledgment to Rejection all read the monitor's
' eventoPolling list and act on its first event's CorrelationId. Library calls report failure in
' one of two ways: by returning False, with the reason read from an Ocorrencia property, or by
' throwing, which each Sub's Catch shows as ex.Message.
Imports GwDllMonitorPedido
Imports GwDllMonitorPedido.FuncoesApp

Public Class frm_teste_monitor

    ''' <summary>
    ''' One monitor instance lives for the form's lifetime. Its eventoPolling list and Ocorrencia
    ''' text are read after calls, so every order action below works against this same object's
    ''' state.
    ''' </summary>
    Dim monitor As New FuncoesPedidosIFOOD
    ''' <summary>
    ''' Shared entry point for catalog calls through CadastroApp and for order retrieval.
    ''' CadastroApp.Ocorrencia is what the form shows whenever one of those calls returns False.
    ''' </summary>
    Dim appFuncoes As New Funcoes

    Public Sub GerarToken()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Polling()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Acknowledgment()
        Try

            ' Uses the first polled event's CorrelationId. With no events, reading that first item
            ' raises an exception, which the Catch displays. On success the box shows the event
            ' count instead of a success text, for example 3 when three events are listed.
            If monitor.Acknowledgment(monitor.eventoPolling.Item(0).CorrelationId) = True Then
                MsgBox(monitor.eventoPolling.Count, MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Reference()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Integration()
        Try
            ' Same pattern as Acknowledgment: the first event's CorrelationId is sent, True shows
            ' the fixed success text and False shows monitor.Ocorrencia.
            If monitor.Integration(monitor.eventoPolling.Item(0).CorrelationId) = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Confirmation()
        Try
            ' The second argument is the fixed value False; it is not read from the form.
            If monitor.Confirmation(monitor.eventoPolling.Item(0).CorrelationId, False) = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Dispatch()
        Try
            ' Like every event action here, this targets only eventoPolling.Item(0). Acting on a
            ' later event would mean changing the index in each of these methods.
            If monitor.Dispatch(monitor.eventoPolling.Item(0).CorrelationId) = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Delivery()
        Try
            If monitor.Delivery(monitor.eventoPolling.Item(0).CorrelationId) = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Rejection()
        Try
            ' The rejection reason is a fixed literal sent with the first event's CorrelationId,
            ' so a different message means editing this string.
            If monitor.Rejection(monitor.eventoPolling.Item(0).CorrelationId, "PEDIDO INVALIDO PRODUTO NAO ENCONTRADO!") = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Statuses()
        Try
            ' Sends the store status AVAILABLE with a fixed reason text. It does not read
            ' eventoPolling, so it works even when that list is empty.
            If monitor.Statuses(statusOperacaoLojaEnum.AVAILABLE, "MUITO PEDIDO") = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub StatusProtudo()
        Try
            ' All arguments are fixed test values: AVAILABLE, 2 and an empty string. Nothing comes
            ' from the form.
            If monitor.AlteraStatusProduto(statusOperacaoLojaEnum.AVAILABLE, 2, "") = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub AlterarValorProduto()
        Try
            ' Passes 1000, the decimal 18.5 and the current local time from Now. The D suffix
            ' keeps 18.5 a Decimal, so no Double rounding reaches the call.
            If monitor.Prices(1000, 18.5D, Now) = True Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Else
                MsgBox(monitor.Ocorrencia, MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#Region "CADASTRO DE PRODUTOS"
    Public Sub ListagemCategoria()
        Try
            ' GetAwaiter().GetResult() blocks the UI thread until the async load ends. It rethrows
            ' the task's own exception rather than an AggregateException, so ex.Message in the
            ' Catch is the underlying error. BestFitColumns runs after binding, so the column
            ' widths fit the loaded rows.
            grdControlLista.DataSource = appFuncoes.CadastroApp.CarregaListagemCategoriasAsync(PlayerAppEnum.IFOOD).GetAwaiter().GetResult()
            grdViewLista.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CriaCategoria(opcao As OperacaoMetodoEnum)
        Try
            ' Only excluir sends DisponibilidadeEnum.DELETED. Both incluir and alterar send
            ' disponivel, so altering a category also marks it available again. The order is
            ' passed as the raw text of txtOrdemCategoria.
            If appFuncoes.CadastroApp.GravaAlteraExcluiCategoriaAsync(opcao, PlayerAppEnum.IFOOD, txtCategoria.Text, txtDescricaoCategoria.Text, txtCodigoPdvCategoria.Text, txtOrdemCategoria.Text, IIf(opcao = OperacaoMetodoEnum.excluir, DisponibilidadeEnum.DELETED, DisponibilidadeEnum.AVAILABLE), TemplateEnum.PADRAO).GetAwaiter().GetResult = False Then
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub ListagemItensCategoria()
        Try
            Dim categoria As New cls_cadastro_produto_geral
            'Seta o Id da categoria para que traga somente os itens vinculado a ela.
            categoria = appFuncoes.CadastroApp.CarregaItensCategoriaAsync(PlayerAppEnum.IFOOD, "747056c7-a433-4af4-a892-75d3c441da98").GetAwaiter().GetResult()
            ' Only the skus of the returned object are bound to the grid. If the call yields
            ' Nothing, reading skus throws and the Catch reports it.
            grdControlLista.DataSource = categoria.skus
            grdViewLista.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CadastraItem()
        Try
            ' Name, description, PDV code and order come from the form. The False flag, the price
            ' 19.9, the 0 and AVAILABLE are fixed test values.
            Dim resultado As Boolean = appFuncoes.CadastroApp.GravaItemAsync(PlayerAppEnum.IFOOD, txtNomeProduto.Text, txtDescricao.Text, txtCodigoPdv.Text, txtOrdem.Text, False, 19.9D, 0D, DisponibilidadeEnum.AVAILABLE, TemplateEnum.PADRAO).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CriarGrupoOption()
        Try
            ' Group name and code come from the form, and the third argument is the fixed string
            ' "0". The maximum box is passed before the minimum box, so swapping these two
            ' arguments would swap the limits.
            Dim resultado As Boolean = appFuncoes.CadastroApp.GravaGrupoOptionsAsync(PlayerAppEnum.IFOOD, txtGrupoObrigatorio.Text, txtCodigoGrupoObrigatrio.Text, "0", txtMaximoObrigatorio.Text, txtMinimoObrigatorio.Text).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub LinkarItemCategoria(linkar As Boolean)
        Try
            ' Links when linkar is True and unlinks when it is False; the two buttons below pass
            ' one value each. The category and the item are identified by their PDV codes, and the
            ' category order box supplies the order.
            Dim resultado As Boolean = appFuncoes.CadastroApp.LinkaCategoriaAoItemAsync(PlayerAppEnum.IFOOD, txtCodigoPdvCategoria.Text, txtCodigoPdv.Text, txtOrdemCategoria.Text, linkar).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub LinkaItemGrupoOption(linkar As Boolean)
        Try
            ' Links the three fixed item codes 600, 601 and 602 to the group in turn, each with 1.
            ' The results of the first two calls are discarded, so the message reflects only the
            ' third. A False from 600 or 601 is not shown unless that call throws.
            appFuncoes.CadastroApp.LinkaItemAoGrupoOptionAsync(PlayerAppEnum.IFOOD, txtCodigoGrupoObrigatrio.Text, "600", 1, linkar).GetAwaiter().GetResult()
            appFuncoes.CadastroApp.LinkaItemAoGrupoOptionAsync(PlayerAppEnum.IFOOD, txtCodigoGrupoObrigatrio.Text, "601", 1, linkar).GetAwaiter().GetResult()
            Dim resultado As Boolean = appFuncoes.CadastroApp.LinkaItemAoGrupoOptionAsync(PlayerAppEnum.IFOOD, txtCodigoGrupoObrigatrio.Text, "602", 1, linkar).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub LinkaGrupoOptionAoItem(linkar As Boolean)
        Try
            ' Uses the same group code and maximum and minimum boxes as CriarGrupoOption, applied
            ' to the item code in txtCodigoPdv.
            Dim resultado As Boolean = appFuncoes.CadastroApp.LinkaGrupoOptionAoItemAsync(PlayerAppEnum.IFOOD, txtCodigoGrupoObrigatrio.Text, txtCodigoPdv.Text, 1, linkar, txtMaximoObrigatorio.Text, txtMinimoObrigatorio.Text).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub SincronizarCardapio()
        Try
            ' Synchronizes the whole IFOOD menu in one blocking call, and the form does not
            ' respond until it returns.
            Dim resultado As Boolean = appFuncoes.CadastroApp.SincronizarCardapioAsync(PlayerAppEnum.IFOOD).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub EditaItem()
        Try
            ' Edits a fixed item, PDV code "50", with a hard-coded name, description, order 10 and
            ' price 39.9. No form field is read.
            Dim resultado As Boolean = appFuncoes.CadastroApp.EditaItemCardapioAsync(PlayerAppEnum.IFOOD, "BABY BEEF 200G", "DESCRICAO CARNE", "50", 10, False, 39.9D, 0D, DisponibilidadeEnum.AVAILABLE, TemplateEnum.PADRAO).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub ExcluiItemApp()
        Try
            ' Removal reuses the save call, rewriting the item as DisponibilidadeEnum.UNAVAILABLE
            ' instead of deleting it. The order is fixed at 10, while the other fields come from
            ' the form.
            Dim resultado As Boolean = appFuncoes.CadastroApp.GravaItemAsync(PlayerAppEnum.IFOOD, txtNomeProduto.Text, txtDescricao.Text, txtCodigoPdv.Text, 10, False, 19.9D, 0D, DisponibilidadeEnum.UNAVAILABLE, TemplateEnum.PADRAO).GetAwaiter().GetResult()
            If resultado = True Then
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(appFuncoes.CadastroApp.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "GARÇOM WEB APP"
    Public Sub ObterPedidoEvraFenAPP()
        Try
            ' The button is disabled while ObterPedido runs and re-enabled on both the success
            ' path and the Catch path, so an exception never leaves it disabled.
            btnObterPedido.Enabled = False
            ' No result is returned or checked here, so success is shown whenever the call
            ' completes without throwing.
            appFuncoes.ObterPedido()
            btnObterPedido.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            btnObterPedido.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub BaixarPedidoApp()
        Try
            ' PlayerAppEnum.iFood is the same member as IFOOD elsewhere, because Visual Basic
            ' names are case-insensitive. The order number "10176" and the other arguments are
            ' fixed. No return value is checked, so success is reported whenever no exception is
            ' raised.
            appFuncoes.ConfirmarPedidoAppProvedor(PlayerAppEnum.iFood, "10176", True, 0L, False)
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


    Public Sub EnvioNotaFiscal()
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "DELIVERY DIRETO"
    Public Sub ObterPedidosDeliveryDireto()
        Try
            btnListagemPedidos.Enabled = False
            ' Same ObterPedido call as ObterPedidoEvraFenAPP. Only the button being toggled and
            ' the message captions differ.
            appFuncoes.ObterPedido()
            btnListagemPedidos.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            btnListagemPedidos.Enabled = True
            MessageBox.Show(ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

    Private Sub btnGerarToken_Click(sender As Object, e As EventArgs) Handles btnGerarToken.Click
        GerarToken()
    End Sub

    Private Sub btnPoolim_Click(sender As Object, e As EventArgs) Handles btnPoolim.Click
        Polling()
    End Sub

    Private Sub btnAcknowledgment_Click(sender As Object, e As EventArgs) Handles btnAcknowledgment.Click
        Acknowledgment()
    End Sub

    Private Sub btnReference_Click(sender As Object, e As EventArgs) Handles btnReference.Click
        Reference()
    End Sub

    Private Sub btnIntegration_Click(sender As Object, e As EventArgs) Handles btnIntegration.Click
        Integration()
    End Sub

    Private Sub btnConfirmation_Click(sender As Object, e As EventArgs) Handles btnConfirmation.Click
        Confirmation()
    End Sub

    Private Sub btnDispatch_Click(sender As Object, e As EventArgs) Handles btnDispatch.Click
        Dispatch()
    End Sub

    Private Sub btnDelivery_Click(sender As Object, e As EventArgs) Handles btnDelivery.Click
        Delivery()
    End Sub

    Private Sub btnRejection_Click(sender As Object, e As EventArgs) Handles btnRejection.Click
        Rejection()
    End Sub

    Private Sub btnStatuses_Click(sender As Object, e As EventArgs) Handles btnStatuses.Click
        Statuses()
    End Sub

    Private Sub btnStatusProtudo_Click(sender As Object, e As EventArgs) Handles btnStatusProtudo.Click
        StatusProtudo()
    End Sub

    Private Sub btnAlterarValorProduto_Click(sender As Object, e As EventArgs) Handles btnAlterarValorProduto.Click
        AlterarValorProduto()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides the wiring: this runs for
    ''' btnListagemCategoria and lists categories instead of creating one.
    ''' </summary>
    Private Sub btnCriarCategoria_Click(sender As Object, e As EventArgs) Handles btnListagemCategoria.Click
        ListagemCategoria()
    End Sub

    Private Sub btnCriaCategoria_Click(sender As Object, e As EventArgs) Handles btnCriaCategoria.Click
        ' GRAVAR is not excluir, so the new category is sent as AVAILABLE.
        CriaCategoria(OperacaoMetodoEnum.GRAVAR)
    End Sub

    Private Sub btnAlteraCategoria_Click(sender As Object, e As EventArgs) Handles btnAlteraCategoria.Click
        CriaCategoria(OperacaoMetodoEnum.alterar)
    End Sub

    Private Sub btnExcluirCategoria_Click(sender As Object, e As EventArgs) Handles btnExcluirCategoria.Click
        CriaCategoria(OperacaoMetodoEnum.excluir)
    End Sub

    Private Sub btnListagemItensCategoria_Click(sender As Object, e As EventArgs) Handles btnListagemItensCategoria.Click
        ListagemItensCategoria()
    End Sub

    Private Sub btnCadastraItem_Click(sender As Object, e As EventArgs) Handles btnCadastraItem.Click
        CadastraItem()
    End Sub

    Private Sub btnCriarGrupoOption_Click(sender As Object, e As EventArgs) Handles btnCriarGrupoOption.Click
        CriarGrupoOption()
    End Sub

    Private Sub btnLinkarItemCategoria_Click(sender As Object, e As EventArgs) Handles btnLinkarItemCategoria.Click
        LinkarItemCategoria(True)
    End Sub

    ''' <summary>
    ''' Passes False, so the same link call removes the link between the category and the item.
    ''' </summary>
    Private Sub btnDasfazLinkCategoriaAoItem_Click(sender As Object, e As EventArgs) Handles btnDasfazLinkCategoriaAoItem.Click
        LinkarItemCategoria(False)
    End Sub

    Private Sub btnLinkaItemGrupoOption_Click(sender As Object, e As EventArgs) Handles btnLinkaItemGrupoOption.Click
        LinkaItemGrupoOption(True)
    End Sub

    ''' <summary>
    ''' Only linking is wired to a button. LinkaGrupoOptionAoItem(False) is not called anywhere on
    ''' this form.
    ''' </summary>
    Private Sub btnLinkaGrupoOptionAoItem_Click(sender As Object, e As EventArgs) Handles btnLinkaGrupoOptionAoItem.Click
        LinkaGrupoOptionAoItem(True)
    End Sub

    Private Sub btnSincronizarCardapio_Click(sender As Object, e As EventArgs) Handles btnSincronizarCardapio.Click
        SincronizarCardapio()
    End Sub

    Private Sub btnEditaItem_Click(sender As Object, e As EventArgs) Handles btnEditaItem.Click
        EditaItem()
    End Sub

    Private Sub btnExcluiItemApp_Click(sender As Object, e As EventArgs) Handles btnExcluiItemApp.Click
        ExcluiItemApp()
    End Sub

    Private Sub btnObterPedido_Click(sender As Object, e As EventArgs) Handles btnObterPedido.Click
        ObterPedidoEvraFenAPP()
    End Sub

    Private Sub btnBaixarPedidoApp_Click(sender As Object, e As EventArgs) Handles btnBaixarPedidoApp.Click
        BaixarPedidoApp()
    End Sub

    Private Sub btnEnvioNotaFiscal_Click(sender As Object, e As EventArgs) Handles btnEnvioNotaFiscal.Click
        EnvioNotaFiscal()
    End Sub

    Private Sub btnListagemPedidos_Click(sender As Object, e As EventArgs) Handles btnListagemPedidos.Click
        ' Runs the delivery order retrieval, which disables this same button while the call is in
        ' progress.
        ObterPedidosDeliveryDireto()
    End Sub
End Class
