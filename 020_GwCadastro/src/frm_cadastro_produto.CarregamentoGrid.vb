' Product-registration form code that builds the product grid's columns, opens the form for one
' store, reloads the grid and hands a chosen row's code back to the edit fields. The constructor
' defines the columns once; NovoFormLoad then switches the licence to idLojaCadastro, logs access,
' fills the combos, clears the controls and binds the grid through CarregaGridProdutos. A
' double-click on the grid goes through ObterDadosDaGridProdutos, which puts the form into edit
' mode and copies the row's code into txtCodigoProduto. Fechar only hides the form after
' confirmation. Every method catches its own exceptions and passes them to
' utilitarios.GravaErroGeral instead of rethrowing.
Imports CytaRio
Imports GwEnum.Enuns
Imports GwEnum


Imports ACBrLib.Core

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils

Imports Newtonsoft.Json

Imports RestSharp

Imports Teclados

Partial Public Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The form keeps one instance of each helper. cadastro.Produtos holds the table the grid binds
    ''' to, and licenca supplies the store id and company data read in NovoFormLoad and
    ''' CarregaGridProdutos.
    ''' </summary>
    Dim utilitarios As New Funcoes
    Dim cadastro As New Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca

    ''' <summary>
    ''' The store to open, passed to AlteraDadosEmpresa at the start of NovoFormLoad, so it must be
    ''' set before that call; it defaults to 0.
    ''' </summary>
    Public Property idLojaCadastro As Integer = 0

#Region " DECLARAÇÃO VARIÁVEIS "

    Dim idEncontrado As Integer
    Friend versaoAntiga As Boolean = False
    Dim cenario As Integer

    Public Property CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' Concatenated directly into the access and exit log texts, so if it is left empty the message
    ''' reads "O operador  acessou…".
    ''' </summary>
    Public Property NomeOperadorLogado As String = ""
    Public Property PerfilVisualizar As Boolean = False
    Public Property PerfilGravar As Boolean = False
    Public Property PerfilEditar As Boolean = False
    Public Property PerfilExcluir As Boolean = False

#End Region

#Region "NOVO FORM LOAD"

    ''' <summary>
    ''' Columns are created once, here, and not in CarregaGridProdutos, so the repeated data reloads
    ''' reuse the same column set, which is matched to the table by field name.
    ''' </summary>
    Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaColunasGridProdutos()

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: load licence data, switch store, log, combos, happy-hour group,
    ''' clear controls, load grid, then set the company label and button state. Each later step
    ''' depends on the store already being switched.
    ''' </summary>
    Public Sub NovoFormLoad()

        Try

            ' Runs before anything in this method or in CarregaGridProdutos reads
            ' licenca.Cliente(0).
            licenca.ObterDadosLicenca()

            Dim altEmp = licenca.AlteraDadosEmpresa(idLojaCadastro)

            ' If the store cannot be switched, the method shows the message and returns. No log is
            ' written and the combos and grid are not loaded, so the form keeps whatever it showed
            ' before.
            If altEmp = False Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Return
            End If

            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de de produtos", OperacoesFormularioEnum.ACESSO, 0, 0)

            CarregaCombos(True, True)

            CarregaGrupoHappyHour()

            ' Controls are cleared before the grid is loaded, so the grid reload is the last data
            ' step before the label and buttons are updated.
            LimparControles(True)
            CarregaGridProdutos()
            ' Reads the first licence client, the same entry CarregaGridProdutos takes the store
            ' id from. An empty client list makes this throw, and the exception goes to the catch
            ' below.
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            ' OperacoesFormularioEnum serves both as the log action and as the button state;
            ' CANCELAR leaves the form in its idle state after loading.
            AcoesBotoesDoFormulario(OperacoesFormularioEnum.CANCELAR)

            txtCodigoProduto.Select()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so this instance and its field values stay alive to
    ''' be shown again. The exit log is written only when the user answers Yes.
    ''' </summary>
    Public Sub Fechar()

        Try

            If Me.Visible Then

                ' DefaultButton2 makes No the default button, so pressing Enter on the prompt does
                ' not close the form.
                If MsgBox("Deseja sair?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro de produtos.", OperacoesFormularioEnum.SAIDA, 0, 0)
                    Me.Hide()
                End If

            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

#End Region

#Region "INICIALIZAÇÃO DE COLUNAS DAS GRIDS"

    Sub CriaColunasGridProdutos()

        ' Each CriaColunaGridGeral call adds one column bound to a field name that must exist in
        ' cadastro.Produtos.DtProdutos. Only the "codigo" call passes True in the third argument
        ' and uses a Count summary. Every other call uses Sum, including text columns.
        Try

            'Colunas Grid de Produtos
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "C2" is the .NET currency format with two decimals, so under a pt-BR culture a price
            ' of 12.5 shows as R$ 12,50.
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "valor_venda", "Preço de Venda", DevExpress.Utils.FormatType.Numeric, False, True, "C2", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "und_venda", "Und Venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "subgrupo", "Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "impressao", "Setor de Impressão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' This column uses FormatType.Custom with an empty format string.
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "datahora", "data de Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "produto_estoque", "Estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "produto_producao", "Produção", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "produto_ecommerce", "Ecommerce", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "codigo_referencia", "Codigo de Barras", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "codigo_ncm", "NCM", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "cfop_dentro", "CFOP", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "codigo_cest", "CEST", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "origem_produto", "Origem", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "grupo_fiscal", "Grupo Fiscal", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "texto_fiscal", "Texto Fiscal", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "produto_pizza", "Pizza", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "produto_combo", "Combo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "grupo_adicional", "Adicional", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "grupo_obrigatorio", "Obrigatorio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "montagem_titulo", "Montagem", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "happy_hour", "Happy Hour", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Check-box row selection lets several rows be marked at once.
            ' ObterDadosDaGridProdutos reads SelectedRowsCount to refuse editing when more than
            ' one row is checked.
            Me.grdViewProdutos.OptionsSelection.MultiSelect = True
            Me.grdViewProdutos.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

            ' With no data bound yet, this fits the widths to the headers only. The same fit is
            ' repeated after each load in CarregaGridProdutos.
            Me.grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

#End Region

#Region "CARREGA GRID"

    Public Sub CarregaGridProdutos()

        Try

            ' Filters are cleared and the source detached before the reload. If the load below
            ' throws, the grid is therefore left empty rather than showing the previous store's
            ' rows.
            Me.grdViewProdutos.ClearColumnsFilter()
            Me.grdControlProdutos.DataSource = Nothing

            ' The store id comes from the first licence client each time, so a reload always
            ' follows the store chosen in NovoFormLoad. A value that CInt cannot convert throws
            ' into the catch.
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", True, False, True,
                                                            True, OrdenacaoCadastrosGerais.PRODUTO, False, False)

            ' Binding the table lets the predefined columns pick up their fields by name. A table
            ' field with no matching column is not shown by any column created here.
            Me.grdControlProdutos.DataSource = cadastro.Produtos.DtProdutos

            Me.grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

#End Region

#Region "OBTER DADOS DA GRID PRODUTOS AO DAR DOUBLECLICK "

    ''' <summary>
    ''' Guards run in order: an empty grid exits, a focused row with no data row (such as a group
    ''' row) exits, and more than one checked row clears the picture and exits. With 0 or 1 checked
    ''' rows, the focused row is used, and it need not be the checked one.
    ''' </summary>
    Public Sub ObterDadosDaGridProdutos()

        Try

            Dim dr As DataRow
            Dim tempPrecoDeVenda As Double = 0
            Dim index As Integer

            index = Me.grdViewProdutos.RowCount

            If index <= 0 Then
                Exit Sub
            End If


            Dim selectedRows As Integer = ((DirectCast(Me.grdViewProdutos, GridView))).SelectedRowsCount

            dr = DirectCast(Me.grdViewProdutos, GridView).GetFocusedDataRow()

            If IsNothing(dr) Then
                Exit Sub
            End If


            ' With three rows checked, selectedRows is 3, so the picture is cleared while the mode
            ' and txtCodigoProduto are left unchanged.
            If selectedRows > 1 Then
                Me.pctImagemProduto.Image = Nothing
                Exit Sub
            End If

            ' The buttons switch to ALTERAR before the code is written, so the form is already in
            ' edit mode when the text box changes.
            AcoesBotoesDoFormulario(OperacoesFormularioEnum.ALTERAR)

            ' Only the product code is copied from the row. A DBNull in "codigo" makes CStr throw,
            ' and the exception is logged by the catch.
            Me.txtCodigoProduto.Text = CStr(dr.Item("codigo"))

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

#End Region

End Class
