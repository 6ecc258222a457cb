' Lets the user write a free-text observation for a sales item and pick preset observations for
' the product from a tile grid. The caller sets codigoProdutoSelecionado, observacao and
' idProdutoLancado before showing the form. On Shown, NovoFormLoad fills the text box and loads
' the tiles for the product's observation group; clicking a tile appends its text. Saving works in
' one of two modes: without a launched item id, the result is only left in the public observacao
' field for the caller; otherwise it is written through vendasFuncoes. The form hides rather than
' closes, so the same instance is reused. Shown fires only on first display, so a reopened
' instance needs NovoFormLoad called again.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile

Public Class frm_observacao_edicao
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Zero or less skips the tile lookup, leaving the grid empty.
    ''' </summary>
    Public codigoProdutoSelecionado As Double = 0
    Public observacao As String = ""
    ''' <summary>
    ''' Zero or less selects the unsaved mode, where GravarObservacao only returns the text through
    ''' observacao. It is reset to zero after each save or delete, so the caller must set it again
    ''' for every launched item.
    ''' </summary>
    Public idProdutoLancado As Int64 = 0

    Public Sub New()
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(CType(Me, XtraForm))
    End Sub

    ''' <summary>
    ''' Hides instead of closing and clears the text so the next use starts empty. The visibility
    ''' check makes repeated calls from keys and buttons do nothing once hidden.
    ''' </summary>
    Private Sub Fechar()
        Try
            If Me.Visible = True Then
                txtObservacao.Text = ""
                Me.Hide()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The grid is emptied first, so a missing code, a failed search or a product without an
    ''' observation group all show no tiles. The search fills the shared
    ''' cadastro.Produtos.DadosGerais, and its group name becomes the title used to load
    ''' observations for the first licensed client's store.
    ''' </summary>
    Public Sub CarregaGridObservacoes()
        Try
            grdControlObservacao.DataSource = Nothing
            If codigoProdutoSelecionado > 0 Then
                cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(Nothing, True, True, False, False, "", False) Then
                    If cadastro.Produtos.DadosGerais.grupoObservacao <> "" Then
                        cadastro.Produtos.Observacao.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
                        cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
                        grdControlObservacao.DataSource = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            lblTitulo.lblTituloBrancoSuperior.Text = Space(5) + "Observações"
            txtObservacao.Text = observacao
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EspacoEsquerdo)
            CarregaGridObservacoes()
            gwTxtObservacao.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the tile that has focus after the click. Example: text "sem sal" plus tile "bem
    ''' passado" gives "sem sal bem passado". With empty text it gives "bem passado " with a
    ''' trailing space, so further typing stays separated.
    ''' </summary>
    Public Sub ObterDadosGrid()
        Try
            Dim dtTile As DataRow = tlViewObservacao.GetFocusedDataRow()
            If IsNothing(dtTile) Then Exit Sub
            If txtObservacao.Text <> "" Then
                txtObservacao.Text = txtObservacao.Text + " " + dtTile.Item("obs").ToString
            Else
                txtObservacao.Text = txtObservacao.Text + dtTile.Item("obs").ToString + " "
            End If
            ' Holds only the tile's text. GravarObservacao overwrites it with the full box
            ' contents on save.
            observacao = dtTile.Item("obs").ToString
            txtObservacao.Focus()
            'Eu não entendi por que debugando está acontecendo, 
            'está acontecendo até com o texto selecionado não é coincidência, mas não clara qual é a lógica
            'por este palpite eu soltei de vez a observação e deu certo, o focus
            '05/07/2022
            txtObservacao.SelectionStart = txtObservacao.Text.Length + 1
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches pass the same RemoveAcentuacao arguments, so the text is normalized the same
    ''' way in either mode.
    ''' </summary>
    Public Sub GravarObservacao()
        Try
            If idProdutoLancado <= 0 Then
                observacao = utilitarios.RemoveAcentuacao(txtObservacao.Text, False, True, 499L, True, True, True, True, True)
            Else
                ' When this check returns False, the form stays open with the id unchanged and
                ' nothing is written.
                If vendasFuncoes.VerificaSeEstaPendenteDeFinalizacao(idProdutoLancado) = False Then
                    Exit Sub
                End If
                vendasFuncoes.LancamentoDados.IdProdutoLancamento = idProdutoLancado
                vendasFuncoes.LancamentoDados.ObservacaoPedido = utilitarios.RemoveAcentuacao(txtObservacao.Text, False, True, 499L, True, True, True, True, True)
                ' A failed write only shows the message, then still falls through to reset the id
                ' and hide.
                If vendasFuncoes.GravaObservacaoProdutoLancado() = False Then
                    MessageBox.Show("Erro na alteração da observação!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            idProdutoLancado = 0
            idProdutoLancado = 0
            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a launched item id and does nothing on an already finalized item. The confirmation
    ''' defaults to the second button (No), so pressing Enter does not delete.
    ''' </summary>
    Public Sub ExcluirObservacao()
        Try
            If idProdutoLancado <= 0 Then
                MessageBox.Show("Id do produto não indormado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'Verifica se a venda não foi finalizada
            If vendasFuncoes.VerificaSeProdutoLancadoJaFoiFinalizado(idProdutoLancado) = True Then
                Exit Sub
            End If
            If MessageBox.Show("Deseja excluir a observação deste produto?", "Cydarel", MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = idProdutoLancado
            If vendasFuncoes.ExcluiObservacaoProdutoVendido() = True Then
                MessageBox.Show("Observação excluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            idProdutoLancado = 0
            idProdutoLancado = 0
            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Appends clipboard text and normalizes line breaks in two steps. CRLF is first collapsed to
    ''' LF, then every LF becomes CRLF, so "a\r\nb\nc" becomes "a\r\nb\r\nc" without doubling the
    ''' CR.
    ''' </summary>
    Private Sub ColarTexto()
        If Clipboard.ContainsText Then
            txtObservacao.Text += Clipboard.GetText.Replace(Chr(13) & Chr(10), Chr(10)).Replace(Chr(10), Chr(13) & Chr(10))
            txtObservacao.SelectionStart = txtObservacao.Text.Length + 1
        End If
    End Sub

#Region "Eventos"
    ''' <summary>
    ''' Shortcuts: Esc closes, F5 saves, F8 deletes and F3 clears the text.
    ''' </summary>
    Private Sub frm_observacao_edicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F5 Then
            GravarObservacao()
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluirObservacao()
        End If
        If e.KeyCode = Keys.F3 Then
            txtObservacao.Text = ""
        End If
    End Sub

    Private Sub frm_observacao_edicao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_observacao_edicao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse position and shows a hand cursor over enabled tiles. Anywhere outside a
    ''' tile it goes back to the default cursor.
    ''' </summary>
    Private Sub tlViewObservacao_MouseMove(sender As Object, e As MouseEventArgs) Handles tlViewObservacao.MouseMove
        Dim view As TileView = TryCast(sender, TileView)
        Dim hit As ViewInfo.TileViewHitInfo = view.CalcHitInfo(e.Location)
        If hit.HitTest = TileControlHitTest.Item Then
            If hit.Item.Enabled Then
                grdControlObservacao.Cursor = Cursors.Hand
            End If
        Else
            grdControlObservacao.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub tlViewObservacao_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles tlViewObservacao.ItemClick
        ObterDadosGrid()
    End Sub

    Private Sub btnNovaObservacao_Click(sender As Object, e As EventArgs) Handles btnNovaObservacao.Click
        txtObservacao.Text = ""
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        GravarObservacao()
    End Sub

    Private Sub btnExcluirObservacao_Click(sender As Object, e As EventArgs) Handles btnExcluirObservacao.Click
        ExcluirObservacao()
    End Sub

    ''' <summary>
    ''' Enter saves the contents of txtObservacao, not of this control. Ctrl+V replaces this
    ''' control's text instead of appending, and suppressing the key press stops the editor's own
    ''' paste from inserting the text a second time.
    ''' </summary>
    Private Sub gwTxtObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtObservacao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarObservacao()
        End If
        If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control Then
            Me.gwTxtObservacao.Text = Clipboard.GetText.Replace(Chr(13) & Chr(10), Chr(10)).Replace(Chr(10), Chr(13) & Chr(10))
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' The paste goes through ColarTexto for line-break normalization, and suppressing the key
    ''' press prevents a duplicate built-in paste.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtObservacao.KeyDown
        If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control Then
            ColarTexto()
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' A new menu with a single paste item is built on each right click, and the previous one is
    ''' disposed so menus do not accumulate.
    ''' </summary>
    Private Sub txtObservacao_MouseDown(sender As Object, e As MouseEventArgs) Handles txtObservacao.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If txtObservacao.ContextMenuStrip IsNot Nothing Then txtObservacao.ContextMenuStrip.Dispose()
            txtObservacao.ContextMenuStrip = New ContextMenuStrip()
            Dim contextMenu = New ToolStripMenuItem("Colar", Nothing, Sub() ColarTexto())
            txtObservacao.ContextMenuStrip.Items.Add(contextMenu)
            txtObservacao.ContextMenuStrip.Show(System.Windows.Forms.Cursor.Position)
        End If
    End Sub

#End Region



End Class
