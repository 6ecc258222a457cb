' Lists the app devices (comandas, Fast, Totem, Tablet Mesa) registered against the current
' license, with active and deleted devices in two grids. A radio group picks the device type, and
' that choice sets the caption and the type key used by every load and delete call. NovoFormLoad
' runs on Load: it reads the license, disables the device types whose module count is zero or
' less, then loads the lists. CarregaListagemLicenca refreshes the menu-sector combo before
' loading the active grid, then loads the deleted grid. Picking a new sector in the editable
' Cardápio column saves it at once through GravarSetorCardapio.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports GwEnum

Public Class frm_controle_licenca_app

    ''' <summary>
    ''' Created the first time NovoFormLoad runs and reused after that; only the first client's
    ''' module counts are read from it.
    ''' </summary>
    Private licenca As GwLicenca.Gw.Licenca

    ''' <summary>
    ''' One combo editor shared by the Cardápio column; CarregaSetoresCardapio refills its items on
    ''' each list reload.
    ''' </summary>
    Private colCardapioRepo As RepositoryItemComboBox = New RepositoryItemComboBox
    ''' <summary>
    ''' Text shown in the number-column captions, such as "Nº Comanda"; SelecaoLicenca changes it.
    ''' </summary>
    Private dispositivo As String = "Comanda"
    ''' <summary>
    ''' Device type key sent with every list load and delete call, so both grids and deletions
    ''' always match the selected radio option.
    ''' </summary>
    Private tipo As String = "COMANDA"

    Public Sub New()
        InitializeComponent()

        If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
        If IsNothing(vendasFuncoes) Then vendasFuncoes = New TorvaBex.Vendas
        ' Columns are built before the handler is attached, and the handler is attached only here,
        ' so later CriaGrid calls never add it twice.
        CriaGrid()
        AddHandler colCardapioRepo.SelectedIndexChanged, AddressOf colCardapioRepo_ChangedSelectedIndex

    End Sub


    ''' <summary>
    ''' Builds both grids column by column. The first column of each grid sets limparGrid, so
    ''' calling this again after the device type changes rebuilds the grid with the new caption
    ''' instead of adding duplicate columns.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            ' Hiding the text editor means a sector can only be picked from the list, not typed
            ' in, so only loaded sector names can reach GravarSetorCardapio.
            colCardapioRepo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' The number column ("pc") shows a Count summary in the footer. Its caption includes
            ' the current device type text, for example "Nº Tablet Mesa".
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.limparGrid = True,
                                                                                .grdControl = grdControlLicenca,
                                                                                .grdView = grdViewLicenca,
                                                                                .nomeCampoTabela = "pc",
                                                                                .captionDaColuna = "Nº " & dispositivo,
                                                                                .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                                                                .exibirRodape = True,
                                                                                .larguraFixa = False,
                                                                                .exibirCampoAgrupamento = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .habilitaSomaDaColuna = True,
                                                                                .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlLicenca,
                                                                                .grdView = grdViewLicenca,
                                                                                .nomeCampoTabela = "operador",
                                                                                .captionDaColuna = "Operador",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlLicenca,
                                                                                .grdView = grdViewLicenca,
                                                                                .nomeCampoTabela = "datahora",
                                                                                .captionDaColuna = "Data",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlLicenca,
                                                                                .grdView = grdViewLicenca,
                                                                                .nomeCampoTabela = "identificacao",
                                                                                .captionDaColuna = "Mac",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            ' The only editable column in either grid; every other column is left read-only.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlLicenca,
                                                                                .grdView = grdViewLicenca,
                                                                                .nomeCampoTabela = "cardapio",
                                                                                .captionDaColuna = "Cardápio",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                },
                                                                                .habilitarEdicaoDados = True})
            ' This runs after the "cardapio" column exists, because Columns("cardapio") must
            ' already be present to take the combo as its editor.
            grdControlLicenca.RepositoryItems.Add(colCardapioRepo)
            grdViewLicenca.Columns("cardapio").ColumnEdit = colCardapioRepo

            ' The deleted grid uses different field names ("numero_comanda", "mac",
            ' "nome_operador") for the same kind of data, so its column set must match the rows
            ' returned when the deleted flag is True.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.limparGrid = True,
                                                                                .grdControl = grdControlExcluidas,
                                                                                .grdView = grdViewExcluidas,
                                                                                .nomeCampoTabela = "numero_comanda",
                                                                                .captionDaColuna = "Nº " & dispositivo,
                                                                                .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                                .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                                                                .exibirRodape = True,
                                                                                .larguraFixa = True,
                                                                                .exibirCampoAgrupamento = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .habilitaSomaDaColuna = True,
                                                                                .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlExcluidas,
                                                                                .grdView = grdViewExcluidas,
                                                                                .nomeCampoTabela = "mac",
                                                                                .captionDaColuna = "Mac",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlExcluidas,
                                                                                .grdView = grdViewExcluidas,
                                                                                .nomeCampoTabela = "nome_operador",
                                                                                .captionDaColuna = "Operador",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlExcluidas,
                                                                                .grdView = grdViewExcluidas,
                                                                                .nomeCampoTabela = "datahora",
                                                                                .captionDaColuna = "Data",
                                                                                .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                                .habilitaSomaDaColuna = False,
                                                                                .habilitarProcuraColuna = True,
                                                                                .habilitarFiltroNaGrid = True,
                                                                                .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                                                                    .tamanhoFonte = 16
                                                                                }})
        Catch ex As Exception
            ' Errors during column setup are logged and not rethrown, so the form still opens with
            ' whatever columns were created.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the instance keeps its grids, selected device type and loaded
    ''' license for the next time it is shown.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Called from Load. It reads license data before any list is loaded, so device types the
    ''' license does not cover are disabled before the user can pick them.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            licenca.ObterDadosLicenca()

            txtTitulo.lblTituloBrancoSuperior.Text = "  Controle de Comanda Autênticada"

            ' Items 0 to 3 of the radio group map, in order, to Tablet, Gwfast, GwTotem and
            ' GwTabletMesa. A count of zero or less disables that option, but an item that is
            ' already selected stays selected.
            If Me.licenca.Cliente(0).Modulos.Tablet <= 0 Then rgpLicenca.Properties.Items(0).Enabled = False

            If Me.licenca.Cliente(0).Modulos.Gwfast <= 0 Then rgpLicenca.Properties.Items(1).Enabled = False

            If Me.licenca.Cliente(0).Modulos.GwTotem <= 0 Then rgpLicenca.Properties.Items(2).Enabled = False

            If Me.licenca.Cliente(0).Modulos.GwTabletMesa <= 0 Then rgpLicenca.Properties.Items(3).Enabled = False


            ' The first load uses the field defaults ("Comanda"/"COMANDA") until the radio group
            ' changes.
            CarregaListagemLicenca()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the sector combo first, so the Cardápio cells of the newly loaded rows can show
    ''' and choose from the current sector list. The deleted grid is then reloaded as well.
    ''' </summary>
    Public Sub CarregaListagemLicenca()
        Try
            CarregaSetoresCardapio()
            ' False asks for active devices of the current type. The data must include "pc",
            ' "identificacao" and "id" fields, which the delete and save methods read.
            grdControlLicenca.DataSource = vendasFuncoes.AppCarregaListaComandasAutenticadasPdv(False, tipo)
            grdViewLicenca.BestFitColumns()
            ' The tab caption carries the row count, for example "ATIVAS (3)"; the tab-change
            ' handler matches on the "ATIVAS" prefix only.
            lcgAtivas.Text = "ATIVAS (" & grdViewLicenca.RowCount & ")"
            CarregaListagemLicencaExcluidas()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    Public Sub CarregaListagemLicencaExcluidas()
        Try
            ' True asks for the deleted devices of the same type.
            grdControlExcluidas.DataSource = vendasFuncoes.AppCarregaListaComandasAutenticadasPdv(True, tipo)
            grdViewExcluidas.BestFitColumns()
            lcgExcluidas.Text = "EXCLUÍDAS (" & grdViewExcluidas.RowCount & ")"
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused active device after the user confirms. It does nothing when the grid is
    ''' empty or no data row is focused.
    ''' </summary>
    Public Sub ExcluirLicenca()
        Try
            If grdViewLicenca.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewLicenca.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub
            ' The second button (No) is the default, so pressing Enter cancels the deletion.
            If MessageBox.Show("Você confirma a exclusão desta comanda nº: " & dr("pc").ToString & " ?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            ' Passes the device number, its identification (shown as "Mac") and the operator from
            ' the current opening, so the deletion is recorded against whoever is logged in.
            vendasFuncoes.ExcluirAppComanda(dr("pc").ToString,
                                            dr("identificacao").ToString,
                                            vendasFuncoes.Abertura.CodigoOperadorAbertura,
                                            vendasFuncoes.Abertura.NomeOperadorAbertura,
                                            Me.tipo)
            ' Reload before the success message so both grids and their counts already reflect the
            ' deletion when the user sees it.
            CarregaListagemLicenca()
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds each name only if it is not already in the combo. Exceptions are passed up to
    ''' CarregaSetoresCardapio's handler, which logs them.
    ''' </summary>
    Private Sub AddSetores(setores() As String)
        Try
            For Each s As String In setores
                ' Prevents duplicates when a sector name repeats a fixed entry or appears in both
                ' sources; for example, with items "GW FAST" and "BAR" only "BAR" is added.
                If Not colCardapioRepo.Items.Contains(s) Then colCardapioRepo.Items.Add(s)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the sector list in a fixed order: four fixed entries, then the menu sectors, then
    ''' the tablet sectors, each skipping names already present.
    ''' </summary>
    Public Sub CarregaSetoresCardapio()
        Try
            ' Clearing first keeps sectors deleted since the last load from staying in the list.
            colCardapioRepo.Items.Clear()
            colCardapioRepo.Items.Add("CARDAPIO DIGITAL")
            colCardapioRepo.Items.Add("GW FAST")
            colCardapioRepo.Items.Add("GW COMANDA")
            colCardapioRepo.Items.Add("GW TOTEM")

            ' Reads from the shared cadastro object, which this method does not create;
            ' LimparCarrinho is the only place here that creates it when it is missing.
            Dim setores() As String = cadastro.SetorCardapio.AppListagemSetoresCardapio()
            AddSetores(setores)

            Dim dt As DataTable = configuracao.AppCarregaSetoresTablet()
            Dim dr() As DataRow = dt.Select
            ' Takes the "text" column of every tablet-sector row as the display name.
            Dim setores2() As String = dr.Select(Function(s) CStr(s("text"))).ToArray()
            AddSetores(setores2)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the sector picked in the focused row's Cardápio cell, using the row's "id" field as
    ''' the key.
    ''' </summary>
    Public Sub GravarSetorCardapio()
        Try
            ' Commits the combo's pending value to the data row first; without it dr("cardapio")
            ' would still hold the value from before the pick.
            grdControlLicenca.FocusedView.PostEditor()
            Dim dr As DataRow = grdViewLicenca.GetFocusedDataRow()
            If Not IsNothing(dr) Then
                ' The description is set on the shared SetorCardapio object before the update
                ' call, so the call uses this value together with the id passed to it.
                cadastro.SetorCardapio.Descricao = dr("cardapio")
                cadastro.SetorCardapio.AppAlteraSetorCardapio(dr("id"))
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Receives the radio group's selected index and treats it as a LicencaApp value, so the order
    ''' of the radio items must match the numeric values of that enum.
    ''' </summary>
    Public Sub SelecaoLicenca(licencas As Integer)
        Try
            lciBtnCarrinho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Select Case licencas
                Case LicencaApp.Comanda : dispositivo = "Comanda" : tipo = "COMANDA"
                Case LicencaApp.GwFast : dispositivo = "Fast" : tipo = "FAST"
                Case LicencaApp.GwTotem : dispositivo = "Totem" : tipo = "TOTEM"
                Case LicencaApp.TabletMesa : dispositivo = "Tablet Mesa" : tipo = "TABLETMESA"
                ' Any other value, such as -1 when nothing is selected, falls back to Comanda.
                Case Else : dispositivo = "Comanda" : tipo = "COMANDA"
            End Select

            ' The clear-cart button appears only for Tablet Mesa; it was hidden above for every
            ' type so switching away hides it again.
            If (dispositivo = "Tablet Mesa") Then
                lciBtnCarrinho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            ' The grids are rebuilt so the number-column captions pick up the new device text
            ' before the data for the new type is loaded.
            CriaGrid()
            CarregaListagemLicenca()
            CarregaListagemLicencaExcluidas()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the focused Tablet Mesa to empty its cart. Nothing is sent if the grid is empty, no row
    ''' is focused, or the user does not answer Yes.
    ''' </summary>
    Public Sub LimparCarrinho()
        Try
            If grdViewLicenca.RowCount <= 0 Then Exit Sub

            ' Creates the shared cadastro object only when it is missing, so an existing instance
            ' is reused.
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            Dim dr As DataRow = grdViewLicenca.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub

            If MessageBox.Show("Confirma a limpeza do carrinho do Tablet " & dr("pc").ToString() & " ?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The device number is parsed as an integer; a non-numeric "pc" value throws, and
                ' the catch below logs it without sending anything.
                cadastro.Produtos.NotificarLimpezaCarrinho(Integer.Parse(dr("pc").ToString))
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GwVendasNet, True)
        End Try
    End Sub

    ''' <summary>
    ''' Load runs NovoFormLoad, which reads the license and fills the grids before the form is first
    ''' displayed.
    ''' </summary>
    Private Sub frm_controle_licenca_app_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Sets the title again once the form is shown, so it ends up with the same text set during
    ''' Load.
    ''' </summary>
    Private Sub frm_controle_licenca_app_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtTitulo.lblTituloBrancoSuperior.Text = "  Controle de Comanda Autênticada"
    End Sub

    ''' <summary>
    ''' Escape hides the form through Fechar, the same action as the close button.
    ''' </summary>
    Private Sub frm_controle_licenca_app_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' Deletes the focused active device; the button is shown only while the active tab is
    ''' selected.
    ''' </summary>
    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ExcluirLicenca()
    End Sub

    Private Sub TabbedControlGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup1.SelectedPageChanged
        ' Contains is used instead of an exact match because the tab caption also holds a changing
        ' row count, for example "ATIVAS (12)".
        lciBtnExcluir.Visibility = If(e.Page.Text.Contains("ATIVAS"), LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub

    ''' <summary>
    ''' Runs on every change of the combo's selected index and saves the change immediately, with no
    ''' separate save button.
    ''' </summary>
    Private Sub colCardapioRepo_ChangedSelectedIndex(sender As Object, e As EventArgs)
        GravarSetorCardapio()
    End Sub

    ''' <summary>
    ''' Changing the device type reloads both grids for the new type through SelecaoLicenca.
    ''' </summary>
    Private Sub rgpLicenca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgpLicenca.SelectedIndexChanged
        SelecaoLicenca(rgpLicenca.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The button is visible only when Tablet Mesa is the selected type, so this runs only for
    ''' tablet rows.
    ''' </summary>
    Private Sub btnLimparCarrinho_Click(sender As Object, e As EventArgs) Handles btnLimparCarrinho.Click
        LimparCarrinho()
    End Sub

End Class
