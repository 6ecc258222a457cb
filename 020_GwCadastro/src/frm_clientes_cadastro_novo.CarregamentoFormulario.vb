' Sets up and loads a customer registration form: the constructor builds the columns of three
' grids (additional addresses, additional contacts and Pendura groups), and NovoFormLoad prepares
' the form for either an existing or a new customer. NovoFormLoad loads the license and company
' data for IdLojaCadastro, makes sure the shared config object exists, and fills the header and
' combo lists. It then opens the customer in edit mode when CodigoCliente is above zero, or resets
' everything through Novo. The caller must set IdLojaCadastro and CodigoCliente before calling
' NovoFormLoad. Every method logs its exceptions through utilitarios.GravaErroGeral instead of
' letting them escape, so a failure leaves the form partly filled but open.
Imports GwCadastro.Operacoes
Imports DevExpress.XtraEditors

Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

    Dim cadastro As New Operacoes
    Dim cadastroPendura As New Operacoes
    Public utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Filled by ObterDadosLicenca in NovoFormLoad; its Cliente(0) entry supplies the company name
    ''' shown in the header.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Store passed to licenca.AlteraDadosEmpresa; with the default 0 the load depends entirely on
    ''' what that call accepts for 0.
    ''' </summary>
    Public IdLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' Chooses the load path: 0 (the default) starts a blank insert through Novo, while a value
    ''' such as 57 switches to ALTERAR and loads that customer through PreencheCampos.
    ''' </summary>
    Friend CodigoCliente As Integer = 0
    Friend NomeOperadorLogado As String = ""
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Friend formTouch As Boolean = True
    ''' <summary>
    ''' InitializeComponent must run first because CriaColunasGrids adds columns to grid views that
    ''' the designer code creates.
    ''' </summary>
    Sub New()
        InitializeComponent()
        CriaColunasGrids()
    End Sub
    ''' <summary>
    ''' Entry point after the caller has set the public fields; it can be called again on the same
    ''' instance because Fechar only hides the form.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' License data has to be loaded before AlteraDadosEmpresa can switch to the selected
            ' store; when that switch fails, the method stops before any field is filled.
            licenca.ObterDadosLicenca()
            If Not licenca.AlteraDadosEmpresa(IdLojaCadastro) Then
                MsgBox("Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' config is created and loaded with ObterConfiguracao(0) only when it is still
            ' Nothing, so an instance that already exists is reused, and Novo can later read
            ' config.Geral.
            If IsNothing(config) Then
                config = New MireVel.Configuracao.Funcoes
                config.ObterConfiguracao(0)
            End If

            ' The Pendura groups tab starts hidden on every load, whatever state a previous load
            ' left it in.
            tabGruposPenduras.PageVisible = False
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            ' The integer is shown as text, so a new customer displays 0 in the code field.
            txtCodigo.Text = CodigoCliente
            CarregarListaDeCombos()
            HabilitadoFidelidade()
            If Not formTouch Then
            End If
            ' Applies the layout for the current person-type selection before the fields are
            ' cleared or filled.
            AlteraCamposFormulario(cmbPessoa)
            utilitarios.ObterConfigServidor()
            ' Editing path: contact and address inputs, including the additional ones, are cleared
            ' first so values from a previously shown customer do not remain when
            ' PreencheCampos(Nothing) loads the record for CodigoCliente.
            If CodigoCliente > 0 Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                LimparCamposContato()
                LimparCamposEndereco()
                LimparCamposContatosAdicionais()
                LimparCamposEnderecosAdicionais()
                PreencheCampos(Nothing)
            Else
                ' Insert path: Novo does the full reset and puts the buttons into insert mode.
                Novo()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new customer, putting the buttons in insert mode and clearing the
    ''' main, Pendura group, company-limit, contact and address inputs. It reads config.Geral, so
    ''' config must already be set, as NovoFormLoad ensures; otherwise the access fails and the
    ''' error is only logged.
    ''' </summary>
    Public Sub Novo()
        Try
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            LimparCampos()
            NovoGrupoPendura()
            LimpaCamposGrupoEmpresasLimite()
            txtCodigoEmpresa.Text = ""
            LimparCamposContato()
            LimparCamposEndereco()
            LimparCamposEnderecosAdicionais()
            LimparCamposContatosAdicionais()
            ' Setting DataSource to Nothing empties the two additional-data grids, and the columns
            ' built in the constructor stay in place.
            grdControlContatosAdicionais.DataSource = Nothing
            grdControlEnderecosAdicionais.DataSource = Nothing
            ' When PenduraNaoDebito is on, the personal limit starts at the text "0,01", which is
            ' written with a comma decimal separator, instead of staying blank.
            If config.Geral.PenduraNaoDebito Then
                txtLimitePessoal.Text = "0,01"
            End If
            ' Returns to the quick-registration tab and focuses the person-type combo so input
            ' starts at the first field.
            tabPnlCadastroClientes.SelectedTabPage = tabCadastroRapido
            cmbPessoa.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes by hiding, not disposing, so the instance and its loaded state survive for a later
    ''' NovoFormLoad. When the form is not visible, nothing happens.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                ' DefaultButton2 makes No the default answer, so pressing Enter does not close the
                ' form by accident.
                If MsgBox("Deseja sair?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the columns of the three grids through utilitarios.CriaColunaGridGeral. One
    ''' RepositoryItemButtonEdit, with a Delete button and its text editor hidden, is shared as the
    ''' editor of each grid's "id" column, captioned "Excluir". Apart from the id column, the calls
    ''' within a grid differ only in field name, caption, format type and format string.
    ''' </summary>
    Sub CriaColunasGrids()
        Try
            ' A single repository item is reused by all three grids rather than creating one per
            ' grid.
            Dim btnExcluirColunaGrid As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnExcluirColunaGrid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            btnExcluirColunaGrid.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete

            ' The id column is created first in each grid; this call and its counterparts differ
            ' from the data-column calls in the third argument (True) and in three boolean
            ' arguments that are False instead of True.
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, True, "id", "Excluir", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "cep", "CEP", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "endereco", "Endereco", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "numero", "Numero", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "referencia", "Referencia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "complemento", "Complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "bairro", "Bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "cidade", "Cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "estado", "Estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewEnderecosAdicionais, grdControlEnderecosAdicionais, False, "endereco_ativo", "Ativo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' BestFitColumns runs after all columns of this grid have been added, so every column
            ' is measured.
            grdViewEnderecosAdicionais.BestFitColumns()
            ' The "id" column must already exist here; looking up a column name that was never
            ' created returns no column, and the assignment then throws and is only logged,
            ' leaving the later grids without columns.
            grdViewEnderecosAdicionais.Columns("id").ColumnEdit = btnExcluirColunaGrid

            ' The contacts grid repeats the address-grid pattern: the id column first as the
            ' Excluir button, then the data columns.
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, True, "id", "Excluir", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "tipo_contato", "Tipo Contato", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "nome_contato", "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "ddd", "DDD", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "telefone", "Telefone", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "ramal", "Ramal", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "email", "Email", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewContatosAdicionais, grdControlContatosAdicionais, False, "rede_social", "Rede Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewContatosAdicionais.BestFitColumns()
            grdViewContatosAdicionais.Columns("id").ColumnEdit = btnExcluirColunaGrid

            ' The Pendura group grid uses the same pattern with five columns.
            utilitarios.CriaColunaGridGeral(grdViewGrupoPendura, grdControlGrupoPendura, True, "id", "Excluir", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoPendura, grdControlGrupoPendura, False, "pendura_grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The limit column uses the "{0:c2}" display format, so for example 150 is shown as
            ' currency with two decimal places.
            utilitarios.CriaColunaGridGeral(grdViewGrupoPendura, grdControlGrupoPendura, False, "limite", "Limite", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoPendura, grdControlGrupoPendura, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The date-time column uses FormatType.Custom with an empty format string.
            utilitarios.CriaColunaGridGeral(grdViewGrupoPendura, grdControlGrupoPendura, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Here the button editor is attached before BestFitColumns, the reverse of the order
            ' used for the other two grids.
            grdViewGrupoPendura.Columns("id").ColumnEdit = btnExcluirColunaGrid
            grdViewGrupoPendura.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

End Class
