Option Compare Text

#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
#End Region

''' <summary>
''' Utilizado para pesquisar e selecionar Produtos do cadastro
''' </summary>
''' <remarks></remarks>
Public Class frm_pesquisa_produtos
#Region "Properties"
    ''' <summary>
    ''' Licença de uso do sistema
    ''' </summary>
    ''' <remarks></remarks>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Camada de Negócios
    ''' </summary>
    ''' <remarks></remarks>
    Private cadastro As New GwCadastro.Operacoes
    ''' <summary>
    ''' Funções Utilitárias do Sistema
    ''' </summary>
    ''' <remarks></remarks>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Produto a ser selecionado pelo usuário
    ''' </summary>
    ''' <remarks></remarks>
    Public codigoSelecionado As Double = 0
    ''' <summary>
    ''' Texto a ser pesquisado ao iniciar o Form
    ''' </summary>
    ''' <remarks></remarks>
    Public textoPesquisa As String = ""
    ''' <summary>
    ''' Indica se esta sendo chamado para ser teclado de forma manual
    ''' </summary>
    ''' <remarks></remarks>
    Public teclandoManual As Boolean = False
    ''' <summary>
    ''' Aceita a inclusão de serviços no PDV
    ''' </summary>
    ''' <remarks></remarks>
    Public aceitarServico As Boolean = False
    ''' <summary>
    ''' Id da Loja
    ''' </summary>
    ''' <remarks></remarks>
    Private _idLoja As Long = 0
#End Region

#Region "Construtor"
    Public Sub New(ByVal idLoja As Long)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        _idLoja = idLoja

    End Sub

    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Inicializa a tela
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            ' A code of 0 means nothing was chosen, so a caller that closes with Esc gets 0.
            codigoSelecionado = 0
            lciPesquisa.Text = "Informe sua Pesquisa"
            ' When teclandoManual is set, the typed text and results are kept and the caret goes
            ' to the end so typing continues.
            If teclandoManual = True Then
                txtPesquisa.Select()

                If Len(txtPesquisa.Text) > 0 Then
                    txtPesquisa.Focus()
                    txtPesquisa.SelectionStart = Len(txtPesquisa.Text)
                End If
            Else
                txtPesquisa.Text = ""
                grdControlProdutos.DataSource = Nothing
                txtPesquisa.Select()
            End If

            If textoPesquisa <> "" Then
                ' Setting the text fires EditValueChanged, which runs the search; clearing
                ' textoPesquisa makes it apply to one showing only.
                txtPesquisa.Text = textoPesquisa
                textoPesquisa = ""
                txtPesquisa.Focus()
                txtPesquisa.SelectionStart = Len(txtPesquisa.Text) + 1
                txtPesquisa.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Monta o grid de pesquisa conforme o passado pelo usuário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RealizaPesquisaProduto()
        Try
            ' Empty text clears the tiles without querying the product register.
            If txtPesquisa.Text = "" Then
                lciPesquisa.Text = "Informe sua Pesquisa"
                grdControlProdutos.DataSource = Nothing
                Exit Sub
            End If

            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.DESCRICAO, utilitarios.RemoveAcentuacao(txtPesquisa.Text, False, True, 0, False, False, False, False, False), False, False, False, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, aceitarServico)
            grdControlProdutos.DataSource = cadastro.Produtos.DtProdutos

            ' The match count is shown in the search label.
            If cadastro.Produtos.DtProdutos.Rows.Count > 0 Then
                lciPesquisa.Text = "Informe sua Pesquisa Itens(" & cadastro.Produtos.DtProdutos.Rows.Count & ")"
            Else
                lciPesquisa.Text = "Informe sua Pesquisa"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Fecha o formulário
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fechar()
        ' Clearing this flag makes the next showing start with an empty search unless the caller
        ' sets it again.
        teclandoManual = False
        ' Hide keeps the instance alive so the caller can read codigoSelecionado afterwards.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Confirma o item selecionado
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ConfirmaProduto()
        Try
            ' GetFocusedDataRow can return Nothing, so the code is read only from a real focused
            ' row.
            If tvProdutos.RowCount > 0 Then
                Dim linha As DataRow = tvProdutos.GetFocusedDataRow

                If Not IsNothing(linha) Then
                    codigoSelecionado = CDbl(linha.Item("codigo").ToString())
                    Fechar()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "Form's handles"
    ''' <summary>
    ''' The form is hidden, not closed, so the same instance is shown again; this reloads the screen
    ''' and resets the selection each time it becomes visible.
    ''' </summary>
    Private Sub frm_pesquisa_produtos_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview lets the form see F5 and Esc before the focused control, so they work from the
    ''' search box and the tiles.
    ''' </summary>
    Private Sub frm_pesquisa_produtos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If


        If e.KeyCode = Keys.F5 Then
            ConfirmaProduto()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' The search runs again on every change of the text.
    ''' </summary>
    Private Sub txtPesquisa_EditValueChanged(sender As Object, e As EventArgs) Handles txtPesquisa.EditValueChanged
        RealizaPesquisaProduto()
    End Sub

    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try

            Select Case e.Item.Name
                Case "btnConfirmaLista"
                    ' The clicked tile is focused first because ConfirmaProduto reads the focused
                    ' row.
                    Me.tvProdutos.FocusedRowHandle = CInt(e.DataItem.RowHandle())
                    ConfirmaProduto()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnConfirma_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConfirma.ItemClick
        ConfirmaProduto()
    End Sub

    Private Sub tvProdutos_DoubleClick(sender As Object, e As EventArgs) Handles tvProdutos.DoubleClick
        ConfirmaProduto()
    End Sub

    Private Sub tvProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles tvProdutos.KeyDown

        If e.KeyCode = Keys.Enter Then
            ConfirmaProduto()
        End If
    End Sub

    ''' <summary>
    ''' Enter or Down moves to the tiles only when there are rows; Enter there confirms.
    ''' </summary>
    Private Sub txtPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then
            If tvProdutos.RowCount > 0 Then
                tvProdutos.Focus()
            End If
        End If

        If e.KeyCode = Keys.Down Then
            If tvProdutos.RowCount > 0 Then
                tvProdutos.Focus()
            End If
        End If
    End Sub

#End Region

End Class
