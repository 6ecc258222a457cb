' Lets the user list one company's records by closing number for a date range and resend the ones
' they tick. The Shown event runs NovoFormLoad, which resets the filters and fills the company
' combo from the licence's company listing. PesquisaFechamentos validates the filters, binds the
' grid from vendas.Abertura and remembers the company it searched. ReenviarFechamentos joins the
' ticked closing numbers into one comma-separated string and hands it, with that remembered
' company, to vendas.ReenvioFechamentoCaixa. Function keys, Enter on the end date and ribbon
' buttons all route to these same methods.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports System.Windows.Forms
Imports CytaRio
Imports TorvaBex

Public Class frm_fechamento_reenvio

    'Variaveis
    Private util As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    Private vendas As New TorvaBex.Vendas
    ''' <summary>
    ''' Zero until the first search succeeds, then overwritten only by a completed listing call, so
    ''' the company sent on resend always matches the rows on screen.
    ''' </summary>
    Private empresaPesquisada As Long


    ''' <summary>
    ''' Grid columns are built once here, before the form is first shown; later searches only rebind
    ''' data.
    ''' </summary>
    Public Sub New()

        ' Essa chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGrid()
    End Sub


    ''' <summary>
    ''' Columns appear in call order; only the first call has limparGrid True, so it wipes any
    ''' earlier columns and the rest append. The first column's footer counts rows, e.g. 3 listed
    ''' closings show 3.
    ''' </summary>
    Public Sub CriaGrid()

        Try
            util.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlFechamentos, .grdView = grdViewFechamentos, .limparGrid = True, .captionDaColuna = "Nº Fechamento", .nomeCampoTabela = "numero_fechamento", .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                                                    .exibirCampoAgrupamento = False, .exibirRodape = True, .habilitaSomaDaColuna = True, .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            util.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlFechamentos, .grdView = grdViewFechamentos, .limparGrid = False, .captionDaColuna = "Data Abertura", .nomeCampoTabela = "datahoraabertura", .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                    .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            util.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlFechamentos, .grdView = grdViewFechamentos, .limparGrid = False, .captionDaColuna = "Data Fechamento", .nomeCampoTabela = "datahorafechamento", .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                                                    .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            util.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlFechamentos, .grdView = grdViewFechamentos, .limparGrid = False, .captionDaColuna = "Operador", .nomeCampoTabela = "nome_operador", .tipoColuna = DevExpress.Utils.FormatType.None,
                                                                    .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            'Seleção dos registros
            grdViewFechamentos.OptionsSelection.MultiSelect = True
            ' The checkbox column is what fills GetSelectedRows, which ReenviarFechamentos reads
            ' to know what to resend.
            grdViewFechamentos.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect


        Catch ex As Exception
            ' Errors are logged through util rather than rethrown, so a failed grid setup leaves
            ' the form open with missing columns.
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hiding keeps this instance, its grid columns and empresaPesquisada alive for the next
        ' display.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Licence data is loaded before the reset and company listing, and focus goes to the company
    ''' combo last so the user starts there.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            NovaConsulta()
            CarregaEmpresas()


            cboEmpresa.Select()

        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try
    End Sub

    Public Sub CarregaEmpresas()

        Try

            Dim dt As New DataTable

            licenca.ObterDadosLicenca()

            ' ValueMember makes EditValue hold the idloja value, which PesquisaFechamentos
            ' converts with CLng.
            cboEmpresa.Properties.DataSource = licenca.ListagemEmpresas()
            cboEmpresa.Properties.ValueMember = "idloja"
            cboEmpresa.Properties.DisplayMember = "fantasia"
            cboEmpresa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            cboEmpresa.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
            ' Autocomplete matches typed text against the popup column at index 1.
            cboEmpresa.Properties.AutoSearchColumnIndex = 1

        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both dates become the current moment and the grid is emptied. The combo and
    ''' empresaPesquisada are left as they are.
    ''' </summary>
    Public Sub NovaConsulta()
        Try


            dtInicio.EditValue = DateTime.Now
            dtFinal.EditValue = DateTime.Now
            grdControlFechamentos.DataSource = Nothing

            cboEmpresa.Focus()


        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try
    End Sub

    Public Sub PesquisaFechamentos()

        Try

            If String.IsNullOrEmpty(cboEmpresa.EditValue) Then
                MessageBox.Show("Selecione a empresa!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IsDate(dtInicio.EditValue) Then
                MessageBox.Show("Data inicial inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IsDate(dtFinal.EditValue) Then
                MessageBox.Show("Data final inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Equal dates pass; a start of the 10th with an end of the 9th is rejected.
            If CDate(dtInicio.EditValue) > CDate(dtFinal.EditValue) Then
                MessageBox.Show("Data inicial superior a data final!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim idEmpresa As Long = CLng(cboEmpresa.EditValue)
            grdControlFechamentos.DataSource = vendas.Abertura.GetListagemFechamentos(idEmpresa, CDate(dtInicio.EditValue), CDate(dtFinal.EditValue))
            ' Set after the listing call, so an exception there keeps the previous company.
            empresaPesquisada = idEmpresa


            grdViewFechamentos.BestFitColumns()

        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try

    End Sub

    Public Sub ReenviarFechamentos()

        Try

            Dim selecionadas As String = ""

            ' After NovaConsulta the grid is unbound and RowCount is 0, so the method returns
            ' without a message.
            If grdViewFechamentos.RowCount <= 0 Then
                Exit Sub
            End If


            'Selecao das linhas a reenviar
            Dim linhasSelecionadas() As Integer = grdViewFechamentos.GetSelectedRows()

            If linhasSelecionadas.Length <= 0 Then
                MessageBox.Show("Necessário selecionar pelo menos 1 fechamento.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' Button2 makes No the default, so pressing Enter cancels.
            If MessageBox.Show("Você confirma o reenvio deste(s) fechamento(s)?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' The form stays disabled until the resend call returns, which also makes the KeyDown
            ' handler ignore shortcuts.
            Me.Enabled = False

            For i As Long = 0 To linhasSelecionadas.Length - 1
                ' Row handles from GetSelectedRows are read in order; closings 15, 17 and 20 give
                ' "15,17,20", with a comma before every item but the first.
                selecionadas += IIf(String.IsNullOrEmpty(selecionadas), "", ",") & grdViewFechamentos.GetRowCellValue(linhasSelecionadas(i), "numero_fechamento").ToString
            Next

            ' Uses the company the list was loaded with, not the one currently in the combo.
            vendas.ReenvioFechamentoCaixa(selecionadas, empresaPesquisada)

            Me.Enabled = True

            ' The grid is cleared after a resend, so the user must search again to see the list.
            NovaConsulta()

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Re-enables the form on failure so an error in the resend does not leave it locked.
            Me.Enabled = True
            util.GravaErroGeral(ex, ModuloSistema.Gw, True)
        End Try
    End Sub

    Private Sub frm_fechamento_reenvio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_fechamento_reenvio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Ignores keys while a resend has the form disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If

        ' F3 resets the filters, F5 searches and Escape hides the form.
        If e.KeyCode = Keys.F3 Then
            NovaConsulta()
        End If
        If e.KeyCode = Keys.F5 Then
            PesquisaFechamentos()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub dtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFinal.KeyDown
        ' Enter in the end-date editor runs the search without leaving the keyboard.
        If e.KeyCode = Keys.Enter Then
            PesquisaFechamentos()
        End If
    End Sub

    ''' <summary>
    ''' Each ribbon button calls the same method as its keyboard shortcut.
    ''' </summary>
    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnNova_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNova.ItemClick
        NovaConsulta()
    End Sub

    Private Sub btnConsulta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnConsulta.ItemClick
        PesquisaFechamentos()
    End Sub

    Private Sub btnReenvio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReenvio.ItemClick
        ReenviarFechamentos()
    End Sub
End Class
