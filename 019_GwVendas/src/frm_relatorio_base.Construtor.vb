' Builds a DevExpress report form that works on the grid control grdControlRelatorio. The
' two-argument constructor runs the designer setup and then creates the per-report grid views. It
' creates any helper object that is still Nothing, records the chosen report and opening mode, and
' maximizes the window. The column-building methods add fixed column sets to grdViewRelatorio
' through utilitarios.CriaColunaGridGeral and then size them to fit. Errors are passed to
' funcoesLocais.GravaErroGeral. Only the two-argument constructor creates these helpers, so the
' column methods and Fechar rely on them having been assigned first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports GwConsultaWeb
Imports GwEnum
Imports GwOffice
Imports GwUtil

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles"

#End Region

#Region "Variaveis"

    ''' <summary>
    ''' The five DataTables start empty when the form is constructed and are not filled in the code
    ''' here.
    ''' </summary>
    Dim dtComissoes As New DataTable
    Dim dtComissoesSetor As New DataTable
    Dim dtComissoesSetorAtendente As New DataTable
    Dim dtRepiques As New DataTable
    Dim dtTaxas As New DataTable
    Dim tituloRelatorio As String = ""
    Dim modoPaisagem As Boolean = False
    Dim tituloBase As String = "Produtos Vendidos "
    ''' <summary>
    ''' The seven views below are Nothing until CriarViews runs. They all belong to the same grid
    ''' control, grdControlRelatorio.
    ''' </summary>
    Dim grdViewProdutosVendidos As GridView
    Dim grdViewRecebimentos As GridView
    Dim grdViewComissoes As GridView
    Dim grdViewComissoesSetor As GridView
    Dim grdViewComissoesSetorAtendente As GridView
    Dim grdViewRepique As GridView
    Dim grdViewTaxas As GridView
    Dim campoTextCriterioPesquisaEhNumerico As Boolean = False
    ''' <summary>
    ''' This is public so callers can read the mode. It stays CAIXA_ABERTO unless the two-argument
    ''' constructor overwrites it.
    ''' </summary>
    Public opcaoAcessoFormulario As OpcaoAberturaMenuEnum = OpcaoAberturaMenuEnum.CAIXA_ABERTO
    Dim editarNaMontagem As Boolean = True

#End Region

#Region "Declarar Construtor"

    ''' <summary>
    ''' Construtor do formulario
    ''' </summary>
    ''' <param name="relatorioGuardiao"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal relatorioGuardiao As GwOffice.EnumGw.DescricaoPerfilEnum, ByVal opcaoAberturaGuardiao As OpcaoAberturaMenuEnum)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' CriarViews must come after InitializeComponent, because the views are built on
        ' grdControlRelatorio, which the designer code creates.
        CriarViews()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        If IsNothing(funcoesLocais) Then funcoesLocais = New cls_funcoes_locais
        ' Each helper is created only while it is still Nothing, so an instance that is already
        ' assigned is kept and reused rather than replaced.
        If IsNothing(vendasFuncoes) Then vendasFuncoes = New TorvaBex.Vendas
        If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        If IsNothing(impressor) Then impressor = New GwDllImpressor.Impressor
        ' The license data is loaded only when the license object is first created here. An
        ' existing instance is not reloaded.
        If IsNothing(licenca) Then
            licenca = New GwLicenca.Gw.Licenca
            licenca.ObterDadosLicenca()
        End If

        'Seta o relatório cahamado
        relatorioSelecionado = relatorioGuardiao

        'Seta a opçãoo de Abertura de Acesso
        opcaoAcessoFormulario = opcaoAberturaGuardiao

        'Forçar maximizado...
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' The parameterless constructor only builds the views. It leaves the helpers,
    ''' relatorioSelecionado and opcaoAcessoFormulario unchanged, so opcaoAcessoFormulario keeps its
    ''' CAIXA_ABERTO default.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriarViews()

    End Sub

    ''' <summary>
    ''' Each call replaces all seven view fields with new views for grdControlRelatorio. None of
    ''' them is made the grid's main view here.
    ''' </summary>
    Private Sub CriarViews()
        grdViewProdutosVendidos = New GridView(grdControlRelatorio)
        grdViewRecebimentos = New GridView(grdControlRelatorio)
        grdViewComissoes = New GridView(grdControlRelatorio)
        grdViewComissoesSetor = New GridView(grdControlRelatorio)
        grdViewComissoesSetorAtendente = New GridView(grdControlRelatorio)
        grdViewRepique = New GridView(grdControlRelatorio)
        grdViewTaxas = New GridView(grdControlRelatorio)
    End Sub

    ''' <summary>
    ''' Fechar hides the form instead of closing it, so the instance and its tables stay alive and
    ''' the form can be shown again.
    ''' </summary>
    Private Sub Fechar()

        Try

            If Me.Visible = True Then
                Me.Hide()
            End If

        Catch ex As Exception

            ' Any error from hiding is logged instead of being rethrown to the caller.
            funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

#End Region

#Region "Criação Colunas Gerais"

    ''' <summary>
    ''' Função para Criar Colunas do Grid
    ''' </summary>
    Public Sub CriaGridCadastroOperadores()

        ' Four columns are added in this order: codigo, nome, sobrenome, data_atualizacao. Only
        ' the code column passes True as the third argument, and only the date column uses
        ' FormatType.Custom.
        Try

            'Observação todos os códigos dos grids devem estar com tamanho de 9.

            'Criação Coluna Codigo
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "codigo", "Código", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Nome
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome", "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Sobrenome
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "sobrenome", "Sobrenome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Data Alteração
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "data_atualizacao", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Best-fit runs once, after every column exists, so all widths are computed together
            ' from the captions and any loaded rows.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception

            ' An exception stops the method at the failing column. Columns added before it stay in
            ' the grid, and the exception is logged instead of reaching the caller.
            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Função para Criar Colunas do Grid
    ''' </summary>
    Public Sub CriaGridCadastroPerfil()

        ' This follows the same pattern for the profile report: nome_perfil, nome_operador_uso,
        ' nome_operador and datahora. Again only the first column passes True as the third
        ' argument, and only the date column uses a custom format.
        Try

            'Observação todos os códigos dos grids devem estar com tamanho de 9.

            'Criação Coluna Perfil
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "nome_perfil", "Perfil", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Operador em Uso
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador_uso", "Operador em Uso", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Operador Alteração
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            'Criação Coluna Data Alteração
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' Widths are fitted only after all four columns have been created.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception

            ' A failure here leaves the columns already created in place and logs the error, just
            ' as in the operators method.
            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

#End Region

End Class
