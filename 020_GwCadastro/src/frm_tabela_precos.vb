''' <summary>
''' Shows a store's price tables in a grid and returns the title of the row the user picks. The
''' constructor loads license data, switches it to the given store and builds the Title, Value and
''' Factor columns. The Load event then fills the grid from the listing query. F9, Enter on the
''' grid, a double-click and the select button all go through SelecionaTabela, which stores the
''' chosen title in titulo and hides the form. Escape and the back button hide the form without
''' touching titulo, so the caller reads titulo after the form is hidden.
''' </summary>
Public Class frm_tabela_precos
    Dim utilitarios As CytaRio.Funcoes
    Dim cadastro As Operacoes
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Stays empty until a row is selected. Because Fechar hides rather than disposes the form, a
    ''' reused instance keeps the last chosen title.
    ''' </summary>
    Public titulo As String = ""

    Public Sub New(idLoja As Long)
        InitializeComponent()

        utilitarios = New CytaRio.Funcoes
        cadastro = New Operacoes
        licenca = New GwLicenca.Gw.Licenca
        ' License data is loaded before AlteraDadosEmpresa gets the store id. CInt throws
        ' OverflowException for ids outside the Int32 range, and the constructor has no handler,
        ' so the caller receives it.
        licenca.ObterDadosLicenca()
        licenca.AlteraDadosEmpresa(CInt(idLoja))
        ' Columns are built here, before Load assigns the data source.
        CriaColunas()
    End Sub

    Public Sub CriaColunas()
        Try
            Dim configuracao_grid_tabela = New CytaRio.cls_configuracao_grid()
            ' Only the first column clears the grid. The later two set limparGrid False so they
            ' are added instead of wiping it. The Count footer under the title column shows the
            ' number of tables.
            configuracao_grid_tabela.limparGrid = True
            configuracao_grid_tabela.grdControl = grdControlTabela
            configuracao_grid_tabela.grdView = grdViewTabela
            configuracao_grid_tabela.captionDaColuna = "Título"
            configuracao_grid_tabela.nomeCampoTabela = "titulo"
            configuracao_grid_tabela.mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False
            configuracao_grid_tabela.exibirRodape = True
            configuracao_grid_tabela.habilitaSomaDaColuna = True
            configuracao_grid_tabela.tipoCalculo = DevExpress.Data.SummaryItemType.Count
            configuracao_grid_tabela.habilitarFiltroNaGrid = True
            configuracao_grid_tabela.configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha
            configuracao_grid_tabela.configuracaoFonteLinha.tamanhoFonte = 12
            utilitarios.CriaColunaGridAtivo(configuracao_grid_tabela)

            Dim configuracao_grid_valor = New CytaRio.cls_configuracao_grid()
            configuracao_grid_valor.limparGrid = False
            configuracao_grid_valor.grdControl = grdControlTabela
            configuracao_grid_valor.grdView = grdViewTabela
            configuracao_grid_valor.captionDaColuna = "Valor"
            configuracao_grid_valor.nomeCampoTabela = "valor"
            ' The value is shown as currency with two decimals in the current culture.
            configuracao_grid_valor.formatacaoDoCampo = "{0:c2}"
            configuracao_grid_valor.habilitarFiltroNaGrid = True
            configuracao_grid_valor.configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha
            configuracao_grid_valor.configuracaoFonteLinha.tamanhoFonte = 12
            utilitarios.CriaColunaGridAtivo(configuracao_grid_valor)

            Dim configuracao_grid_fator = New CytaRio.cls_configuracao_grid()
            configuracao_grid_fator.limparGrid = False
            configuracao_grid_fator.grdControl = grdControlTabela
            configuracao_grid_fator.grdView = grdViewTabela
            configuracao_grid_fator.captionDaColuna = "Fator"
            configuracao_grid_fator.nomeCampoTabela = "fator"
            ' An empty format shows the factor unformatted.
            configuracao_grid_fator.formatacaoDoCampo = ""
            configuracao_grid_fator.habilitarFiltroNaGrid = True
            configuracao_grid_fator.configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha
            configuracao_grid_fator.configuracaoFonteLinha.tamanhoFonte = 12
            utilitarios.CriaColunaGridAtivo(configuracao_grid_fator)
        Catch ex As Exception
            ' One handler covers all three columns, so a failure part-way leaves the earlier
            ' columns in place.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            CarregaListagem()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Private Sub CarregaListagem()
        Try
            ' The store id comes from the license's first client, which AlteraDadosEmpresa set in
            ' the constructor. Column widths are fitted after the data arrives so they match its
            ' contents.
            grdControlTabela.DataSource = cadastro.Tabela.GetListagem(CLng(licenca.Cliente(0).DadosFiscais.IdLoja), GwEnum.Enuns.TabelaDescontoAcrescimo.tabela)
            grdViewTabela.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub SelecionaTabela()
        Try
            ' With an empty grid or no focused data row, titulo stays as it was and the form stays
            ' open.
            If grdViewTabela.RowCount <= 0 Then
                Exit Sub
            End If

            Dim codigo As DataRow = grdViewTabela.GetFocusedDataRow()
            If IsNothing(codigo) Then
                Exit Sub
            End If

            titulo = codigo("titulo").ToString
            Fechar()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' The form is hidden rather than closed so the caller can still read titulo.
        Me.Hide()
    End Sub

    Private Sub frm_tabela_precos_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub

    Private Sub frm_tabela_precos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F9 Then
            SelecionaTabela()
        End If

        ' Cancelling leaves titulo unchanged, so an empty value means nothing was chosen on a
        ' fresh instance.
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnSelecionar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelecionar.ItemClick
        SelecionaTabela()
    End Sub

    Private Sub grdViewTabela_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewTabela.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaTabela()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub grdViewTabela_DoubleClick(sender As Object, e As EventArgs) Handles grdViewTabela.DoubleClick
        SelecionaTabela()
    End Sub

End Class
