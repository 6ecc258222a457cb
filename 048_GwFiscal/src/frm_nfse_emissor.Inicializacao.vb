' Sets up the NFS-e emission form for one store and operator, then defines the columns of the
' pending grid. The constructor loads license, server and store configuration through helper
' objects kept in fields, points the client and product registries at the store, and then builds
' the grids. Those fields must be assigned before CriaGrid runs, because it creates every column
' and logs failures through utilitarios.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports GwLicenca
Imports CytaRio

Partial Public Class frm_nfse_emissor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' idLoja is kept as Long but narrowed with CInt when passed to the license and the product
    ''' registry, so an id beyond Integer range throws OverflowException there.
    ''' </summary>
    Public Sub New(ByVal idLoja As Long, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        InitializeComponent()
        _idLoja = idLoja
        _codigoOperador = codigoOperador
        _nomeOperador = nomeOperador

        ' The license is loaded and then switched to the store's company data, and the client
        ' registry's store id below is read from it, so this order must stay.
        licenca = New GwLicenca.Gw.Licenca()
        licenca.ObterDadosLicenca()
        licenca.AlteraDadosEmpresa(CInt(_idLoja))

        utilitarios = New CytaRio.Funcoes
        utilitarios.ObterConfigServidor()

        configuracao = New MireVel.Configuracao.Funcoes
        configuracao.ObterConfiguracao(_idLoja)

        cadastro = New GwCadastro.Operacoes()
        fiscal = New Emissor.Funcoes()

        ' The client registry takes its store id from the fiscal data of the first licensed
        ' client, while products use the constructor's idLoja, so the two can differ.
        cadastro.Cliente.IdLoja = CInt(licenca.Cliente.Item(0).DadosFiscais.IdLoja)
        cadastro.Produtos.IdLoja = CInt(_idLoja)

        ' Must follow InitializeComponent and the creation of utilitarios, since both the grid
        ' controls and the helper are used while the columns are built.
        CriaGrid()
        CriaColunasGeradas()
    End Sub

    Public Sub CriaGrid()
        Try
            ' Only the id column passes True as the third argument and counts rows in its summary;
            ' every other column passes False and sums.
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, True, "id", "id", FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "serie_rps", "Nº Série Rps", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "numero_rps", "Nº Rps", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "numero_controle", "Nº Ctrl", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The date column uses FormatType.Custom with an empty format string.
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "data_hora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "tomador_codigo_cliente", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "tomador_fantasia", "Fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The value column is the only one with a display format, "{0:c2}", which shows
            ' currency with two decimals in the current culture.
            utilitarios.CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "servico_valor_recebido", "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

End Class
