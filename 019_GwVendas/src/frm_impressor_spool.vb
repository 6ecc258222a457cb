''' <summary>
''' Shows the pending print jobs of a spool in a grid and prints them on demand. The constructor
''' builds the grid columns, and the Shown event sets the title and print button and loads the list.
''' F9 or the print button sends each row's "documento" text to the non-fiscal printer and marks
''' each printed row as done using its "id" and the opening operator. Afterwards the list is
''' reloaded. With no failures the form hides itself; otherwise the failed documents are reported.
''' </summary>
Public Class frm_impressor_spool

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        CriaGrid()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub CriaGrid()
        Try
            ' This is the only call that passes limparGrid True; the later calls pass False. Keep
            ' it first so the columns added after it are not affected by that setting.
            Call mdl_formularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.captionDaColuna = "id", _
                                                                                                       .nomeCampoTabela = "id", _
                                                                                                       .grdControl = Me.grdControlSpool, _
                                                                                                       .grdView = Me.grdViewSpool, _
                                                                                                       .limparGrid = True, _
                                                                                                       .colunaVisivel = False, _
                                                                                                       .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, _
                                                                                                       .exibirRodape = True, _
                                                                                                       .exibirCampoAgrupamento = False, _
                                                                                                       .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False, _
                                                                                                       .tipoColuna = DevExpress.Utils.FormatType.Numeric})


            ' The footer summary uses Count, so it shows how many pending jobs are listed rather
            ' than adding up dates.
            Call mdl_formularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.captionDaColuna = "Data", _
                                                                                                       .nomeCampoTabela = "datahora", _
                                                                                                       .grdControl = Me.grdControlSpool, _
                                                                                                       .grdView = Me.grdViewSpool, _
                                                                                               .limparGrid = False, _
                                                                                                 .tipoColuna = DevExpress.Utils.FormatType.Custom, _
                                                                                                         .habilitaSomaDaColuna = True, _
                                                                                                 .tipoCalculo = DevExpress.Data.SummaryItemType.Count, _
                                                                                                       .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False})

            ' Although this column is hidden, it stays bound to "documento" because the print loop
            ' reads the document text by that field name.
            Call mdl_formularios.utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.captionDaColuna = "Pedido", _
                                                                                                       .nomeCampoTabela = "documento", _
                                                                                                       .grdControl = Me.grdControlSpool, _
                                                                                                       .grdView = Me.grdViewSpool, _
                                                                                           .limparGrid = False, _
                                                                                                 .colunaVisivel = False, _
                                                                                                 .tipoColuna = DevExpress.Utils.FormatType.None, _
                                                                                                .destacarCampoLinhaAbaixo = True, _
                                                                                                       .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False})
        Catch ex As Exception
            ' Failures are logged through GravaErroGeral instead of being rethrown, so the
            ' constructor still finishes.
            Call mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            Me.txtTitulo.lblTituloBrancoSuperior.Text = "   Spool Pendente"
            Me.btnImprimir.btn.ImageOptions.Image = My.Resources.impressao40Col40x40
            Me.btnImprimir.btn.Text = "Imprmir" & vbNewLine & "(F9)"
            CarregaSpoolPendente()
        Catch ex As Exception
            Call mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaSpoolPendente()
        Try
            ' Each call replaces the DataSource, so calling it after printing rebinds the grid to
            ' whatever the spool returns at that point.
            grdControlSpool.DataSource = mdl_formularios.impressor.SpoolImpressorCarregaListagem()
            grdViewSpool.BestFitColumns()

        Catch ex As Exception
            Call mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hide keeps this form instance alive instead of disposing it.
        MyBase.Hide()
    End Sub


    Public Sub ImprimirPedidoPendente()
        Dim ocorrencia As String = ""
        Try
            ' An empty grid exits before the confirmation prompt, so there is nothing to confirm.
            If grdViewSpool.RowCount <= 0 Then Exit Sub

            If MessageBox.Show("Você confirma a impressão?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The form is disabled while printing, and KeyDown ignores F9 and Escape while it is
            ' disabled. Both the normal path and the Catch block enable it again.
            MyBase.Enabled = False

            ' The upper bound is evaluated once, before the loop starts. Rows are read by their
            ' index in the view.
            For linha As Integer = 0 To (grdViewSpool.RowCount - 1)
                Call mdl_formularios.funcoesLocais.BarraStatus(Me, linha + 1, grdViewSpool.RowCount, "Imprimindo...")

                'Limpa impressão
                Call mdl_formularios.vendasFuncoes.Impressao.Conteudo.Clear()

                'Imprime documento não fiscal
                mdl_formularios.vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(Replace(grdViewSpool.GetRowCellValue(linha, "documento").ToString, "</corte_parcial>", "")))
                ' Conteudo is cleared before each row, so each job prints alone and without the
                ' "</corte_parcial>" tag. Only a True result marks the job as done. For example,
                ' with three rows where the second fails, rows one and three are marked done, and
                ' after the reload only row two remains.
                If mdl_formularios.vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(Nothing, Nothing, "", 0) Then
                    'Baixa impressão pendente
                    Call mdl_formularios.impressor.SpoolBaixaImpressaoPendente(CLng(grdViewSpool.GetRowCellValue(linha, "id").ToString), CLng(mdl_formularios.vendasFuncoes.Abertura.CodigoOperadorAbertura), mdl_formularios.vendasFuncoes.Abertura.NomeCompletoOperadorAbertura)
                Else
                    ' Failure texts are appended without any separator between them, and each one
                    ' includes the full document content.
                    ocorrencia = ocorrencia & "Erro na impressão do documento: " & grdViewSpool.GetRowCellValue(linha, "documento").ToString
                End If
            Next

            ' The status bar is closed and the form is re-enabled before the reload and the
            ' message, so the user can work with the form again.
            mdl_formularios.funcoesLocais.BarraFechar()
            MyBase.Enabled = True

            CarregaSpoolPendente()

            ' The form hides only when every row printed. After any failure it stays open with the
            ' remaining jobs listed, so they can be retried.
            If ocorrencia <> "" Then
                MessageBox.Show("Ocorreu ocorrencia na impressão do pedido!" & vbNewLine & ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Fechar()
            End If

        Catch ex As Exception
            ' If an exception occurs mid-loop, the rows already marked done stay done. This path
            ' restores the status bar and the form state, then reloads so that only the unprinted
            ' jobs remain.
            Call mdl_formularios.funcoesLocais.BarraFechar()
            MyBase.Enabled = True
            CarregaSpoolPendente()
            Call mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub frm_impressor_spool_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The Visible check keeps the title setup and loading from running unless the form is
        ' actually visible.
        If MyBase.Visible Then NovoFormLoad()
    End Sub

    Private Sub frm_impressor_spool_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This guard keeps F9 from starting a second print run, and Escape from hiding the form,
        ' while a run is in progress.
        If MyBase.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F9 Then Call ImprimirPedidoPendente()
        If e.KeyCode = Keys.Escape Then Call Fechar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Call Fechar()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Call ImprimirPedidoPendente()
    End Sub
End Class
