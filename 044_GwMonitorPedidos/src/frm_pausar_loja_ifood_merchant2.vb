''' <summary>
''' A form for managing the pause periods of one merchant's store, identified by MerchantId. It
''' lists the existing pauses in a grid, records a new one from the entered dates, times and reason,
''' and deletes the focused one. When the form is first shown, and whenever F3 or "Novo" is used,
''' NovoForm resets the inputs and reloads the list. After a successful save or delete, NovoForm
''' runs again, so the grid always reflects what the service returned. The service object is created
''' on first use by whichever method needs it.
''' </summary>
Public Class frm_pausar_loja_ifood_merchant2

#Region "ATRIBUTOS"
    ''' <summary>
    ''' Supplies the grid column builder, the server clock and the accent removal used when saving.
    ''' </summary>
    Dim utilitario As New CytaRio.Funcoes
    Dim monitor As GwDllMonitorPedido.FuncoesPedidosIFOOD
    ''' <summary>
    ''' Starts as Nothing; CarregarGrid, GravarInterrupcao and ExcluirInterrupcao each create it if
    ''' it is still missing.
    ''' </summary>
    Dim pedido As GwDllMonitorPedido.FuncoesApp.Funcoes
    ''' <summary>
    ''' Must be set before the form is shown, because Shown leads to CarregarGrid, which refuses an
    ''' empty value with an error message.
    ''' </summary>
    Public MerchantId As String = ""
#End Region

    ''' <summary>
    ''' Columns are built once here, so they exist before any data is bound. Their field names
    ''' ("id", "status") are also read by ExcluirInterrupcao and the RowStyle handler.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Call CriarColunasGrid()
    End Sub

#Region "MÉTODOS"
    ''' <summary>
    ''' Resets the period to start today at the current time and end today 30 minutes later. For
    ''' example, at 14:10 the end is 14:40. At 23:45 the end time becomes 00:15 but the end date
    ''' stays today, so saving is rejected until the end date is moved forward.
    ''' </summary>
    Private Sub NovoForm()
        Try
            txtMotivo.Text = ""
            dtEditInicio.EditValue = DateTime.Now
            dtEditFim.EditValue = DateTime.Now
            tmEditInicio.EditValue = DateTime.Now.ToShortTimeString()
            tmEditFim.EditValue = (DateTime.Now.AddMinutes(30)).ToShortTimeString()
            Call CarregarGrid()
            dtEditInicio.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Binds five columns by field name, so the list loaded into the grid must expose id,
    ''' description, start, end and status.
    ''' </summary>
    Private Sub CriarColunasGrid()
        Try
            utilitario.CriaColunaGridGeral(grdViewInterrupcao, grdControlInterrupcao, True, "id", "Id", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewInterrupcao, grdControlInterrupcao, False, "description", "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewInterrupcao, grdControlInterrupcao, False, "start", "Inicio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewInterrupcao, grdControlInterrupcao, False, "end", "Fim", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitario.CriaColunaGridGeral(grdViewInterrupcao, grdControlInterrupcao, False, "status", "Status", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewInterrupcao.BestFitColumns()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Hides instead of closing, so the instance and its MerchantId stay alive. WinForms raises
    ''' Shown only the first time a form is displayed, so a re-shown instance keeps its old list
    ''' until F3 or "Novo" reloads it.
    ''' </summary>
    Private Sub Fechar()
        Try
            If Me.Visible = True Then
                Me.Hide()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub GravarInterrupcao()

        Try

            ' Takes the date from the date editor and the time, including seconds, from the time
            ' editor.
            Dim dataInicial = New DateTime(dtEditInicio.DateTime.Year, dtEditInicio.DateTime.Month, dtEditInicio.DateTime.Day, tmEditInicio.Time.Hour, tmEditInicio.Time.Minute, tmEditInicio.Time.Second)
            Dim dataFinal = New DateTime(dtEditFim.DateTime.Year, dtEditFim.DateTime.Month, dtEditFim.DateTime.Day, tmEditFim.Time.Hour, tmEditFim.Time.Minute, tmEditFim.Time.Second)

            utilitario.ObterDataHoraServidor(False)
            Dim dataServidor = utilitario.DataHoraServidor

            ' Only an end strictly earlier than the start is rejected; equal start and end pass.
            If dataFinal < dataInicial Then
                MessageBox.Show("Data ou hora Final incoerreta!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A reason made only of spaces passes this check and is sent as is.
            If (String.IsNullOrEmpty(txtMotivo.Text)) Then
                MessageBox.Show("O motivo deve ser informado para aparecer na loja!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txtMotivo.Text = "" Then
                MessageBox.Show("O motivo deve ser informado para aparecer na loja!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(pedido) Then
                pedido = New GwDllMonitorPedido.FuncoesApp.Funcoes
            End If


            ' The id field carries the merchant's id, not the id of a pause.
            Dim interrupcaoFinal As New GwEnum.RetornoIFood.RespostaInterruption

            With interrupcaoFinal
                .id = MerchantId
                ' The reason is sent uppercased and passed through RemoveAcentuacao.
                .description = utilitario.RemoveAcentuacao(txtMotivo.Text.ToUpper(), False, True, 0, False, False, False, False, False)
                .start = dataInicial
                .[end] = dataFinal
            End With


            ' The confirmation comes after validation, so answering No keeps everything typed. The
            ' default button is No.
            If MessageBox.Show("Tem certeza de que deseja gravar interrupção?", "Pausar loja", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' A Nothing result is treated as failure. On success, NovoForm clears the inputs and
            ' reloads the list.
            If IsNothing(pedido.GravarInterrupcao(interrupcaoFinal)) Then
                MessageBox.Show("Algo deu errado ao tentar gravar nova interrupção na iFood!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Interrupção gravada com sucesso!", "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                NovoForm()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Used by NovoForm. Reading .Result blocks the UI thread until the list arrives. Clearing
    ''' DataSource first makes the grid rebind even if the same list object comes back.
    ''' </summary>
    Private Sub CarregarGrid()
        Try
            If MerchantId = "" Then
                MessageBox.Show("MerchantId não informado!", "Cydarel monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If IsNothing(pedido) Then
                pedido = New GwDllMonitorPedido.FuncoesApp.Funcoes
            End If

            grdControlInterrupcao.DataSource = Nothing
            grdControlInterrupcao.DataSource = pedido.ListarInterrupcoes(MerchantId).Result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub ExcluirInterrupcao()
        Try


            ' Confirmation is asked before the focused row is checked, so confirming with no row
            ' focused does nothing.
            If MessageBox.Show("Tem certeza de que deseja excluir interrupção?", "Pausar loja", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' GetFocusedDataRow yields a DataRow only when the grid is bound to DataTable-based
            ' data; otherwise this exits silently.
            Dim drSelecionado As DataRow = grdViewInterrupcao.GetFocusedDataRow()
            If IsNothing(drSelecionado) Then Exit Sub

            If IsNothing(pedido) Then
                pedido = New GwDllMonitorPedido.FuncoesApp.Funcoes
            End If

            ' The returned value is not inspected here. The reload in NovoForm is what shows
            ' whether the row was removed.
            pedido.ExcluirInterrupcao(MerchantId, CStr(drSelecionado("id")))
            NovoForm()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel Monitor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "EVENTOS"

    Private Sub frm_pausar_loja_ifood_merchant2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Call NovoForm()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Fechar()
    End Sub

    ''' <summary>
    ''' F3 starts a new entry, Escape hides the form, and F5 saves, matching the toolbar actions.
    ''' </summary>
    Private Sub frm_pausar_loja_ifood_merchant2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F3 Then
            Call NovoForm()
        End If
        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
        If e.KeyCode = Keys.F5 Then
            Call GravarInterrupcao()
        End If
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Call GravarInterrupcao()
    End Sub

    ''' <summary>
    ''' Rows whose status equals "EXPIRADO" are painted red with white text; all other rows keep the
    ''' default look.
    ''' </summary>
    Private Sub grdViewInterrupcao_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdViewInterrupcao.RowStyle
        Dim Drselecionado As DataRow = grdViewInterrupcao.GetDataRow(e.RowHandle)
        If IsNothing(Drselecionado) Then Exit Sub

        If Drselecionado("status") = "EXPIRADO" Then
            e.Appearance.Options.UseBackColor = True
            e.Appearance.Options.UseForeColor = True
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Call NovoForm()
    End Sub

    ''' <summary>
    ''' Delete pressed inside the grid removes the focused pause after confirmation.
    ''' </summary>
    Private Sub grdViewInterrupcao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewInterrupcao.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call ExcluirInterrupcao()
        End If
    End Sub
#End Region
End Class
