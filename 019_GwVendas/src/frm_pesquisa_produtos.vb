''' <summary>
''' Implements a reusable product search dialog. Every edit of the search text reruns a description
''' query, and the results are bound to the grid. The user can confirm a row with F5, Enter or a
''' double-click in the grid, a row context button, or the confirm button. Confirming stores the
''' row's code in codigoSelecionado and hides the form, so callers read that field afterwards.
''' Because the form is hidden rather than closed, each time it becomes visible NovoFormLoad resets
''' the field, rebuilds the on-screen keyboard and, unless teclandoManual is set, clears the
''' previous search.
''' </summary>
Public Class frm_pesquisa_produtos
    Inherits DevExpress.XtraEditors.XtraForm

    'CALL BACKS
    Public codigoSelecionado As Double = 0
    ''' <summary>
    ''' When True, NovoFormLoad keeps the existing search text and results instead of clearing them.
    ''' Fechar sets it back to False, so it only affects the next showing.
    ''' </summary>
    Public teclandoManual As Boolean = False

    ''' <summary>
    ''' The handler added here ties every change of the search text to RealizaPesquisaProduto, so
    ''' there is no separate search button.
    ''' </summary>
    Public Sub New()

        'Chamada necessária ao designer.
        InitializeComponent()

        'Adiciona qualquer inicialização após a chamada InitializeComponent().
        AddHandler Me.gwTxtPesquisa.txt.EditValueChanged, AddressOf RealizaPesquisaProduto
        mdl_formularios.configuracao.MelhoraPerfomance(Me)
    End Sub

    Sub NovoFormLoad()
        Try
            CarregaTeclado()
            Me.lblTitulo.lblTituloBrancoSuperior.Text = Space(2) + "Pesquisar Produto"
            ' Reset on every showing, so a caller sees 0 unless a row is confirmed during this
            ' session.
            Me.codigoSelecionado = 0
            Me.lciTxtPesquisa.Text = "Informe sua Pesquisa"
            If teclandoManual = False Then
                Me.gwTxtPesquisa.txt.Text = ""
                Me.grdControlProdutos.DataSource = Nothing
                Me.gwTxtPesquisa.Select()
                Me.gwTxtPesquisa.txt.SelectionStart = Me.gwTxtPesquisa.txt.Text.Length + 1
            Else
                Me.gwTxtPesquisa.Select()
                Me.gwTxtPesquisa.txt.SelectionStart = Me.gwTxtPesquisa.txt.Text.Length + 1
                ' Only when text was preserved does the caret go to its end, so further typing
                ' appends to the old search.
                If Len(Me.gwTxtPesquisa.txt.Text) > 0 Then
                    Me.gwTxtPesquisa.Focus()
                    Me.gwTxtPesquisa.txt.SelectionStart = Len(gwTxtPesquisa.txt.Text)
                End If
            End If
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub RedimensionaForm()
        Try
            ' The default is 768 pixels high with the keyboard row shown. The listed modules hide
            ' it and use the full screen height from the top.
            Me.Height = 768

            Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Select Case mdl_formularios.vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case TorvaBex.ModuloCaixaSelecionado.Delivery,
                     TorvaBex.ModuloCaixaSelecionado.Balaca,
                     TorvaBex.ModuloCaixaSelecionado.Mesas,
                     TorvaBex.ModuloCaixaSelecionado.Telemarketing,
                     TorvaBex.ModuloCaixaSelecionado.Gestao_de_Balaca
                    Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.Height = My.Computer.Screen.Bounds.Height
                    Me.Top = 0
                Case Else
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Sub CarregaTeclado()
        Try
            funcoesLocais.Teclado.SetorFormulario = SetorFormularioTeclado.FORM_PROCURA_PRODUTOS
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PROCURA_PRODUTOS
            ' The keyboard form is created once in the shared module and reused. TopLevel False
            ' lets it be hosted as a child control, and clearing the panel first keeps it from
            ' being added twice.
            If IsNothing(mdl_formularios.form_teclado_alfa_804_222) Then
                mdl_formularios.form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If
            mdl_formularios.form_teclado_alfa_804_222.TopLevel = False
            Me.painelTeclado.Controls.Clear()
            Call RedimensionaForm()

            Me.painelTeclado.Controls.Add(mdl_formularios.form_teclado_alfa_804_222)

            mdl_formularios.form_teclado_alfa_804_222.Show()


            ' This runs after RedimensionaForm, so the touch-screen flag has the final say on
            ' keyboard visibility, overriding the module choice.
            If mdl_formularios.vendasFuncoes.Abertura.ETelaTouch = True Then
                Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Public Sub RealizaPesquisaProduto()

        Try
            ' Single quotes are stripped before searching. Input of only quotes becomes empty and
            ' clears the grid without querying.
            Dim pesquisaProd As String = Replace(Me.gwTxtPesquisa.txt.Text, "'", "")
            If pesquisaProd = "" Then
                Me.lciTxtPesquisa.Text = "Informe sua Pesquisa"
                Me.grdControlProdutos.DataSource = Nothing
                Return
            End If

            mdl_formularios.cadastro.Produtos.CarregaCadastroProdutosVendas(GwCadastro.OpcaoPesquisaProduto.DESCRICAO,
                                                                            pesquisaProd, True, False, False, True,
                                                                            GwEnum.Enuns.OrdenacaoCadastrosGerais.nome_produto,
                                                                            False, False)
            ' The grid binds directly to the shared products table. For example, 12 rows give the
            ' label "Informe sua Pesquisa Itens(12)".
            Me.grdControlProdutos.DataSource = mdl_formularios.cadastro.Produtos.DtProdutos
            If mdl_formularios.cadastro.Produtos.DtProdutos.Rows.Count > 0 Then
                Me.lciTxtPesquisa.Text = "Informe sua Pesquisa Itens(" & mdl_formularios.cadastro.Produtos.DtProdutos.Rows.Count & ")"
            Else
                Me.lciTxtPesquisa.Text = "Informe sua Pesquisa"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub

#Region "Funções de callback"
    Public Sub Fechar()

        ' Hiding rather than closing keeps the instance for reuse; VisibleChanged reruns
        ' NovoFormLoad on the next show.
        Me.teclandoManual = False
        Me.Hide()

    End Sub
    Sub ConfirmaProduto()
        Try
            ' Nothing happens with an empty grid or no focused row, so codigoSelecionado stays 0
            ' and the form stays open. The "codigo" column is converted through its string form to
            ' Double.
            If tvProdutos.RowCount > 0 Then
                Dim Row As DataRow = Me.tvProdutos.GetFocusedDataRow
                If Not IsNothing(Row) Then
                    Me.codigoSelecionado = CDbl(Row.Item("codigo").ToString)
                    Call Fechar()
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
#End Region

#Region "Eventos do form"
    Private Sub frm_pesquisa_produtos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If funcoesLocais.CarregaEventoPesquisaProduto = False Then
            funcoesLocais.CarregaEventoPesquisaProduto = True
        End If
        ' Sets the store id on the shared products object from the first client entry before any
        ' search runs.
        cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
    End Sub

    Private Sub frm_pesquisa_produtos_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then

            Call NovoFormLoad()

        End If
    End Sub

    Private Sub frm_pesquisa_produtos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' A disabled form ignores F5 and Escape.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            ConfirmaProduto()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Fechar()
        End If
    End Sub

#End Region

    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnConfirmaLista"
                    ' Focuses the row whose button was clicked, so ConfirmaProduto reads that row
                    ' rather than the previously focused one.
                    Me.tvProdutos.FocusedRowHandle = CInt(e.DataItem.RowHandle)
                    Me.ConfirmaProduto()
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub tvProdutos_DoubleClick(sender As Object, e As System.EventArgs) Handles tvProdutos.DoubleClick
        ConfirmaProduto()
    End Sub

    Private Sub tvProdutos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tvProdutos.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmaProduto()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As System.Object, e As System.EventArgs) Handles btnFechar.Click
        Me.Fechar()
    End Sub

    Private Sub btnConfirma_Click(sender As System.Object, e As System.EventArgs) Handles btnConfirma.Click
        Me.ConfirmaProduto()
    End Sub


    ''' <summary>
    ''' Enter or Down in the search box moves focus to the grid only when it has rows. Enter there
    ''' then confirms through tvProdutos_KeyDown.
    ''' </summary>
    Private Sub gwTxtPesquisa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gwTxtPesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.tvProdutos.RowCount > 0 Then
                Me.tvProdutos.Focus()
            End If
        End If
        If e.KeyCode = Keys.Down Then
            If Me.tvProdutos.RowCount > 0 Then
                Me.tvProdutos.Focus()
            End If
        End If
    End Sub

End Class
