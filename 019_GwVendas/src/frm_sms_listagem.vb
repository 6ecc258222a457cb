''' <summary>
''' Lists the store's SMS contacts and sends each ticked one a text summarising the cash register's
''' product sales and receipts. On Shown it shows the trade name and fills the grid; F5 or the send
''' button calls EnviarSms, and Escape or the back button hides the form. Each row's
''' "previa_movimento" column holds the selection as "1" or "0": tile clicks toggle it, and
''' EnviarSms reads it twice, once to check that any row is ticked and once to send. The message and
''' sender fields are set once on one cls_sms_envio object, and only Ddd and Telefone change per
''' recipient.
''' </summary>
Public Class frm_sms_listagem

    Public Sub NovoFormLoad()
        Try
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaListagemSms()
        Catch ex As Exception
            ' Load failures are logged through GravaErroGeral instead of being raised to the
            ' caller.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hides instead of closing, so the instance and its grid data stay alive.
        Me.Hide()
    End Sub

    Public Sub CarregaListagemSms()
        Try
            grdControlSms.DataSource = configuracao.CarregaListagemSms(MireVel.OpcaoListagemSmsEnum.TODOS,
                                                                       CInt(licenca.Cliente(0).DadosFiscais.IdLoja))
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub EnviarSms()
        Dim SmsMensagem As String
        Dim SmsEnviar As New CytaRio.cls_sms_envio
        Dim dtbLocalProdutos, dtbLocalRecebimentos As New DataTable
        Dim ValorTotal, ValorTotalRecebimentos As Decimal
        Dim EnviarSmsMensagem As Boolean
        Try
            SmsMensagem = ""
            ValorTotal = 0
            ValorTotalRecebimentos = 0
            ' An empty grid exits silently, with no message.
            If tvSms.RowCount <= 0 Then Exit Sub
            ' Stops at the first ticked row, since only the presence of a selection matters here.
            For i As Integer = 0 To tvSms.RowCount - 1
                If tvSms.GetRowCellValue(i, "previa_movimento").ToString() = "1" Then
                    EnviarSmsMensagem = True
                    Exit For
                End If
            Next
            If EnviarSmsMensagem = False Then
                MsgBox("Necessário selecionar o(s) telefone(s)!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' DefaultButton2 makes No the default answer, so pressing Enter does not start a send.
            If MsgBox("Você confirma o envio da prévia de movimento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub
            ' Disabling the form also blocks KeyDown, so F5 cannot start a second send while this
            ' one runs.
            Me.Enabled = False
            ' Mid keeps at most the first 15 characters; a shorter name is kept whole.
            SmsMensagem = Mid(licenca.Cliente(0).DadosFiscais.Fantasia, 1, 15) & vbCr & vbLf 'Primário Cliente 15 caracteres
            SmsMensagem &= "" & "Previa de Movimento" & vbCr & vbLf
            ' IIf picks the server's date and time when ObterDataHoraServidor returns True,
            ' otherwise the local clock.
            SmsMensagem += "" & "Data: " & IIf(utilitarios.ObterDataHoraServidor(False), utilitarios.DataHoraServidor, Date.Now) & vbCr & vbLf
            dtbLocalProdutos = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, False, True, "", 0, "")
            dtbLocalRecebimentos = vendasFuncoes.Relatorios.Recebimentos.CarregaRecebimentos(TorvaBex.OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA,
                                                                              TorvaBex.OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False, False)
            ' Adds up the "total" column, so rows of 10.50 and 4.50 give 15.00; a value that CDec
            ' cannot convert jumps to the catch before any SMS is sent.
            For i As Integer = 0 To dtbLocalProdutos.Rows.Count - 1
                ValorTotal += CDec(dtbLocalProdutos.Rows(i).Item("total"))
            Next
            For i As Integer = 0 To dtbLocalRecebimentos.Rows.Count - 1
                ValorTotalRecebimentos += CDec(dtbLocalRecebimentos.Rows(i).Item("valor"))
            Next
            SmsMensagem &= "" & "Total Produtos " & utilitarios.FormataMoedaBrasil(ValorTotal, True, 2) & vbCr & vbLf
            SmsMensagem &= "" & "Total Recebimentos " & utilitarios.FormataMoedaBrasil(ValorTotalRecebimentos, True, 2) & vbCr & vbLf
            ' Ends the message with the system version string after accents are removed.
            SmsMensagem &= utilitarios.RemoveAcentuacao(utilitarios.VersaoSistemaCompleto, False, True, 0, False, False, False, False, False)
            With SmsEnviar
                .CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                .Fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
                .IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                .NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                .NumeroCaixa = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                .NumeroFechamento = vendasFuncoes.Abertura.NumeroFechamento
                .Razao = licenca.Cliente(0).DadosFiscais.RazaoSocial
                .Mensagem = SmsMensagem
            End With
            For i As Integer = 0 To tvSms.RowCount - 1
                If tvSms.GetRowCellValue(i, "previa_movimento").ToString = "1" Then
                    ' The progress bar counts against all rows, ticked or not, so it can jump when
                    ' rows are skipped.
                    funcoesLocais.BarraStatus(Me, (i + 1), tvSms.RowCount, "Enviando sms " & tvSms.GetRowCellValue(i, "telefone").ToString())
                    With SmsEnviar
                        ' Only the number changes per recipient; the message and store fields set
                        ' above are reused.
                        .Ddd = tvSms.GetRowCellValue(i, "ddd").ToString 'Ddd
                        .Telefone = tvSms.GetRowCellValue(i, "telefone").ToString 'Telefone
                    End With
                    utilitarios.EnviaSms(SmsEnviar)
                End If
            Next
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            Fechar()
        Catch ex As Exception
            ' Repeats the cleanup so a failure never leaves the form disabled; messages sent
            ' before the failure stay sent.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "Formularios"

    Private Sub frm_sms_listagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skips loading if the form is already hidden when Shown fires.
        If Not Me.Visible Then Exit Sub
        NovoFormLoad()
    End Sub

    Private Sub frm_sms_listagem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then EnviarSms()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

#End Region

#Region "Gridview"

    Private Sub tvSms_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvSms.ItemClick
        Try
            ' "0" becomes ticked (1); any other value becomes unticked (0).
            If tvSms.GetRowCellValue(e.Item.RowHandle, "previa_movimento").ToString = "0" Then
                e.Item.Checked = True
                tvSms.SetRowCellValue(e.Item.RowHandle, "previa_movimento", 1)
            Else
                e.Item.Checked = False
                tvSms.SetRowCellValue(e.Item.RowHandle, "previa_movimento", 0)
            End If
        Catch ex As Exception
            ' Errors here are only shown to the user, not logged as in the other methods.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

#End Region

#Region "RibbonBar"

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Fechar()
    End Sub

    Private Sub btnSmsEnviar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSmsEnviar.ItemClick
        Call EnviarSms()
    End Sub

#End Region

End Class
