' Blocks or releases a product for sale and lists the products returned by the blocked-product
' listing. The operator enters a product code directly, finds it through a search dialog, or picks
' a grid row. The code box's change event runs the lookup, which fills the description and writes
' "BLOQUEADO" or "LIVRE" into the status label. That label is the form's only record of the
' current state: Gravar reads it to choose the confirmation wording and whether to block or
' release. The Shown event runs FormLoad, which embeds the keyboard, clears the inputs and fills
' the grid.
Imports CytaRio
Imports GwEnum

Public Class frm_bloqueio_produto
    ''' <summary>
    ''' Created once and kept; IncluiTeclado checks it so the panel never gets a second keyboard
    ''' instance.
    ''' </summary>
    Dim formTeclado As frm_teclado_alfanumerico 'formulário a ser incluido no painel

    Public Sub New()

        ' Chamada necessária pelo designer.
        InitializeComponent()
        ' Columns are defined here, before CarregaProdutos binds any data source, so the grid
        ' shows only these five fields.
        CriasGrid()

        configuracao.MelhoraPerfomance(Me)

    End Sub
    Public Sub CriasGrid()
        Try
            ' The five calls differ in field name, caption, format type and a few flags; only the
            ' code column uses a numeric format with a Count summary, while the text and date
            ' columns are given Sum.
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "motivo", "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the form object, its grid and its embedded keyboard are kept
    ''' for the caller to show again.
    ''' </summary>
    Public Sub Fechar()

        Me.Hide()

    End Sub

    ''' <summary>
    ''' The keyboard is embedded before its layout item's visibility is set, and Novo clears the
    ''' inputs before the grid is loaded.
    ''' </summary>
    Public Sub FormLoad()
        Try
            txtTitulo.lblTituloBrancoSuperior.Text = "  Bloqueio, Desbloqueio de Produto"
            IncluiTeclado()

            ' On non-touch terminals the keyboard is still created and added to the panel; only
            ' its layout item is hidden.
            If vendasFuncoes.Abertura.ETelaTouch = True Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            Novo()

            CarregaProdutos()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try

    End Sub

    Public Sub IncluiTeclado()
        Try

            If Not IsNothing(formTeclado) Then
                Exit Sub
            End If

            formTeclado = New frm_teclado_alfanumerico
            ' This shared sector tells the keyboard which field receives its keystrokes; it starts
            ' on the code field, and the two GotFocus handlers switch it between code and reason.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PRODUTO_BLOQUEIO_CODIGO
            ' A Form must have TopLevel set to False before it can be added to another control's
            ' Controls collection.
            formTeclado.TopLevel = False
            pnTeclado.Controls.Clear()
            pnTeclado.Controls.Add(formTeclado)
            formTeclado.Show()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub CarregaProdutos()
        Try
            ' Rebinding replaces the whole list, so after a save the grid reflects the new state;
            ' best fit reruns because widths depend on the new content.
            grdControlProdutos.DataSource = cadastro.Produtos.ProdutoBloqueadoListagem()
            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Novo()
        Try

            ' Clearing the code raises EditValueChanged, whose handler clears the same three
            ' fields again.
            txtCodigo.Text = ""
            lblDescricao.Text = ""
            txtMotivo.Text = ""
            lblStatus.Text = ""

            txtCodigo.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub ConsultaProduto()
        Try

            ' Three paths clear the display: non-numeric text, a code of zero or less, and a
            ' lookup that finds nothing. An empty description is what later stops Gravar from
            ' saving.
            If IsNumeric(txtCodigo.Text) = True Then

                If CLng(txtCodigo.Text) > 0 Then

                    ' The lookup's inputs are set on the shared cadastro.Produtos object before
                    ' the call instead of being passed as arguments.
                    cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(txtCodigo.Text)

                    'Pesquisa até pelos bloqueados para poder desbloquear.
                    cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

                    ' On success the description and blocked flag are read back from the same
                    ' shared object's DadosGerais after the call.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.RemotoProgresso, True, True, False, False, "", False) = True Then
                        lblDescricao.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
                        ' These two literals are the state Gravar relies on: it compares against
                        ' "LIVRE", and any other value is treated as a release.
                        lblStatus.Text = CStr(IIf(cadastro.Produtos.DadosGerais.Bloqueado = True, "BLOQUEADO", "LIVRE"))
                    Else
                        lblDescricao.Text = ""
                        txtMotivo.Text = ""
                        lblStatus.Text = ""
                    End If

                Else
                    lblDescricao.Text = ""
                    txtMotivo.Text = ""
                    lblStatus.Text = ""
                End If
            Else
                lblDescricao.Text = ""
                txtMotivo.Text = ""
                lblStatus.Text = ""
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub Gravar()
        Try

            ' Checks run in order: numeric code, product found, then a reason, which is required
            ' only when blocking; a release may be saved with an empty reason.
            If IsNumeric(txtCodigo.Text) = False Then
                MessageBox.Show("Necessário informar o produto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
                Exit Sub
            End If

            If lblDescricao.Text = "" Then
                MessageBox.Show("Necessário informar o produto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
                Exit Sub
            End If

            If lblStatus.Text = "LIVRE" Then
                If txtMotivo.Text = "" Then
                    MessageBox.Show("Necessário informar o motivo!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtMotivo.Focus()
                    Exit Sub
                End If
            End If

            ' Example: with status "LIVRE" the prompt says BLOQUEAR and the call below gets True;
            ' with "BLOQUEADO" it says LIBERAR and gets False. Only an explicit No cancels, since
            ' Yes is the default button.
            If MessageBox.Show("Você deseja realmente " & IIf(lblStatus.Text = "LIVRE", "BLOQUEAR", "LIBERAR") & " este produto", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If

            ' The operator code and name from the current session opening are passed along with
            ' the change.
            cadastro.Produtos.BloquearDesbloqueiaVendaProduto(CBool(IIf(lblStatus.Text = "LIVRE", True, False)), CLng(txtCodigo.Text), txtMotivo.Text, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The grid reloads before Novo clears the inputs, so the list already shows the result
            ' of this save.
            CarregaProdutos()
            Novo()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    Public Sub CarregaProdutoGrid()
        Try

            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            ' The focused row can still be Nothing even when rows exist, hence the second check.
            Dim dr As DataRow = grdViewProdutos.GetFocusedDataRow()

            If IsNothing(dr) Then
                Exit Sub
            End If

            ' Writing the code fires EditValueChanged, which runs ConsultaProduto and fills the
            ' description and status; the reason is written afterwards because a failed lookup
            ' clears it.
            txtCodigo.Text = dr("codigo_produto").ToString
            txtMotivo.Text = dr("motivo").ToString

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every key release in the code box and acts only on non-empty, non-numeric text:
    ''' digits go straight to the lookup through EditValueChanged, while letters open the search
    ''' dialog seeded with what was typed.
    ''' </summary>
    Public Sub ProcuraProduto()
        Try

            Dim tecla As String = ""

            If txtCodigo.Text = "" Then
                Exit Sub
            End If

            If IsNumeric(txtCodigo.Text) = True Then
                Exit Sub
            End If

            ' The search dialog is created on first use and reused, so its last state carries over
            ' between searches.
            If IsNothing(form_procura_produtos) Then
                form_procura_produtos = New frm_pesquisa_produtos
            End If

            ' The typed text is cleaned and moved into the dialog, and the code box is emptied; a
            ' selected code above zero is written back, which triggers the lookup.
            tecla = Trim(utilitarios.RemoveAcentuacao(txtCodigo.Text, False, True, 0, False, False, False, False, False))
            txtCodigo.Text = ""

            form_procura_produtos.teclandoManual = True

            form_procura_produtos.gwTxtPesquisa.txt.Text = tecla
            form_procura_produtos.ShowDialog()

            If form_procura_produtos.codigoSelecionado > 0 Then
                txtCodigo.Text = CStr(form_procura_produtos.codigoSelecionado)
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike ProcuraProduto, opens the search with an empty filter whatever the code box holds,
    ''' and returns focus to the code box when nothing is selected.
    ''' </summary>
    Public Sub ProcuraProdutoBtn()
        Try

            If IsNothing(form_procura_produtos) Then
                form_procura_produtos = New frm_pesquisa_produtos
            End If

            form_procura_produtos.teclandoManual = True

            form_procura_produtos.gwTxtPesquisa.txt.Text = ""

            txtCodigo.Text = ""

            form_procura_produtos.ShowDialog()

            If form_procura_produtos.codigoSelecionado > 0 Then
                txtCodigo.Text = CStr(form_procura_produtos.codigoSelecionado)
            Else
                txtCodigo.Focus()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Vendas, True)
        End Try
    End Sub

#Region "Eventos"


    ''' <summary>
    ''' Loading runs on Shown rather than Load, so the form is already visible while the grid query
    ''' runs.
    ''' </summary>
    Private Sub frm_bloqueio_produto_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FormLoad()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 new, F5 save, F9 search, Escape hide; all are ignored while the form
    ''' is disabled.
    ''' </summary>
    Private Sub frm_bloqueio_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F3 Then
            Novo()
        End If
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.F9 Then
            ProcuraProdutoBtn()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Novo()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub grdViewProdutos_Click(sender As Object, e As EventArgs) Handles grdViewProdutos.Click
        CarregaProdutoGrid()
    End Sub

    ''' <summary>
    ''' Empty text clears the display; non-empty, non-numeric text is left for the KeyUp handler to
    ''' send to the search.
    ''' </summary>
    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        If IsNumeric(txtCodigo.Text) = True Then
            ConsultaProduto()
        Else
            If txtCodigo.Text = "" Then
                lblDescricao.Text = ""
                txtMotivo.Text = ""
                lblStatus.Text = ""
            End If
        End If
    End Sub

    Private Sub txtCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyUp
        ProcuraProduto()
    End Sub

    ''' <summary>
    ''' Points the embedded keyboard at the reason field.
    ''' </summary>
    Private Sub txtMotivo_GotFocus(sender As Object, e As EventArgs) Handles txtMotivo.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PRODUTO_BLOQUEIO_MOTIVO
    End Sub

    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PRODUTO_BLOQUEIO_CODIGO
    End Sub

    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMotivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub grdViewProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutos.KeyDown
        ' Relies on the code written by CarregaProdutoGrid having already run the lookup, so
        ' Gravar sees that row's current status before asking for confirmation and switching it.
        If e.KeyCode = Keys.Delete Then 'Desbloqueia o produto
            If grdViewProdutos.RowCount > 0 Then
                CarregaProdutoGrid()
                Gravar()
            End If
        End If
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        ProcuraProdutoBtn()
    End Sub


#End Region

End Class
