' Runs the fiscal group registration screen: building the grid, loading store data, filling the
' combos and reloading the grid. The constructor only creates the grid columns; data arrives
' later, when the caller sets idlojaCadastro and calls NovoFormLoad. CarregaCombos and
' CarregaGridGrupoFiscal share the cadastro.Produtos.GrupoFiscal object. Its IdLoja and
' DocumentoFiscal are set from the store and from the rdoGrpNfeSat radio value before each fill.
' Fechar hides the form instead of closing it, and CarregaPainel embeds a form inside a panel.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports CytaRio
Imports GwEnum
Imports MireVel.Configuracao
Imports DevExpress.XtraEditors
Imports ACBrLib.Core
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Partial Public Class frm_cadastro_grupo_fiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the GrupoFiscal object whose IdLoja and DocumentoFiscal must be set before any of its
    ''' fill or load calls, because those calls depend on them.
    ''' </summary>
    Public cadastro As New Operacoes
    Public utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Stays 0 until the caller assigns it, and it must be set before NovoFormLoad. It is passed to
    ''' AlteraDadosEmpresa and copied into GrupoFiscal.IdLoja on every combo and grid load.
    ''' </summary>
    Public idlojaCadastro As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public CodigoOperadorLogado As Integer = 0
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False

    ''' <summary>
    ''' The columns are created once, here, so later grid reloads only swap the DataSource and never
    ''' rebuild columns.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'Cria grid do grupo fiscal
        CriaGridGrupoFiscal()

    End Sub

    ''' <summary>
    ''' The order matters: license data is read first, because AlteraDadosEmpresa and the later
    ''' reads of licenca.Cliente(0) in this method and in CarregaCombos rely on it.
    ''' </summary>
    Public Sub NovoFormLoad()

        Try
            '################# CARREGAR DADOS DO CLIENTE #################
            'Carrega as informações do Cliente
            licenca.ObterDadosLicenca()

            'Carrega as informações da loja na classe e verifica o ambiente para o ACBR
            If Not licenca.AlteraDadosEmpresa(idlojaCadastro) Then
                ' If the store cannot be loaded, the user is told and the method returns early. No
                ' access is logged, the combos stay empty and the grid is never filled.
                MsgBox("Não foi possivel obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The access log is written only after the store data loaded successfully.
            GravarLog("O operador " & NomeOperadorLogado & " acessou a tela de cadastro de Grupos Fiscais.", OperacoesFormularioEnum.ACESSO, 0)

            'Exibe a Loja no form
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            '############################################################################
            'Fecha as janelas para novo cadastro
            AcoesBotoesFomulario(OperacoesFormularioEnum.CANCELAR)
            ' Called with its default of False, so every combo is refilled and the grid is loaded
            ' at the end.
            CarregaCombos()
            AtivarControlesInterestadual()


        Catch ex As Exception
            ' An exception in any step is recorded and swallowed, so the steps after it are
            ' skipped without further notice.
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Public Sub CriaGridGrupoFiscal()

        Try
            ' Each call adds one column, bound to the field named in the fourth argument and
            ' captioned by the fifth. The calls differ only in a few positional flags, so a new
            ' column must keep every argument in the same position.
            utilitarios.CriaColunaGridGeral(grdViewGrupoFiscal, grdControlGrupoFiscal, True, "categoria", "Categoria", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoFiscal, grdControlGrupoFiscal, False, "uf_origem", "Origem", FormatType.None, False, True, "", False, False, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoFiscal, grdControlGrupoFiscal, False, "uf_destino", "Destino", FormatType.None, False, True, "", False, False, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoFiscal, grdControlGrupoFiscal, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewGrupoFiscal, grdControlGrupoFiscal, False, "data_atualizacao", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Runs once all columns exist; the grid has no rows yet, so widths fit the captions.
            grdViewGrupoFiscal.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaGridGrupoFiscal()
        Try
            ' An EditValue of True selects NFC-e; any other value, including Nothing, falls to
            ' NF-e.
            If rdoGrpNfeSat.EditValue = True Then
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
            Else
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE


            End If
            cadastro.Produtos.GrupoFiscal.IdLoja = idlojaCadastro
            ' Clearing the source first makes the grid drop the previous binding before it takes
            ' the new result.
            grdControlGrupoFiscal.DataSource = Nothing
            ' The query result depends on the IdLoja and DocumentoFiscal values assigned just
            ' above.
            grdControlGrupoFiscal.DataSource = cadastro.Produtos.GrupoFiscal.CarregaGridGrupoFiscal
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub ObterDadosGrid()
        Try

            ' Returns Nothing when no data row is focused, for example on an empty grid, and the
            ' method then leaves the form state untouched.
            Dim dr As DataRow = grdViewGrupoFiscal.GetFocusedDataRow()
            If IsNothing(dr) Then
                Exit Sub
            End If

            ' Switches the buttons into edit mode before the selected category is shown in the
            ' combo.
            AcoesBotoesFomulario(OperacoesFormularioEnum.ALTERAR)

            cmbCategoria.Text = dr("categoria").ToString

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Pass True to refresh only the category list while keeping the user's typed category text,
    ''' for example after a new category is added.
    ''' </summary>
    Public Sub CarregaCombos(Optional somenteComboCategoria As Boolean = False)
        Try
            cadastro.Produtos.GrupoFiscal.IdLoja = idlojaCadastro

            ' In NFC-e mode the state selectors and the interstate, IPI and ISS tabs are hidden.
            ' In NF-e mode the states and the interstate tab show, while IPI and ISS stay hidden
            ' in both modes.
            If rdoGrpNfeSat.EditValue = True Then
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFCE
                lciEstadoOrigem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciEstadoDestino.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                tbPgIcmsInterestadual.PageVisible = False
                tabPgIpi.PageVisible = False
                tabPgIss.PageVisible = False

            Else
                cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.NFE
                lciEstadoOrigem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciEstadoDestino.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                tbPgIcmsInterestadual.PageVisible = True
                tabPgIpi.PageVisible = False
                tabPgIss.PageVisible = False
            End If


            ' The category items are replaced but the text is not cleared, so a value being typed
            ' or edited survives the refresh.
            If somenteComboCategoria = True Then
                'Não limpe edittext element.text = "" e nem o combo lista
                cmbCategoria.Properties.Items.Clear()
                cmbCategoria.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombocategoria)
            Else

                cmbCategoria.Text = ""
                cmbCategoria.Properties.Items.Clear()
                cmbCategoria.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombocategoria)

                cmbGrupoPis.Text = ""
                cmbGrupoPis.Properties.Items.Clear()
                ' PIS and COFINS receive separate copies of the same list, built for the current
                ' document type.
                cmbGrupoPis.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboPisCofins(rdoGrpNfeSat.EditValue))

                cmbGrupoCofins.Text = ""
                cmbGrupoCofins.Properties.Items.Clear()
                cmbGrupoCofins.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboPisCofins(rdoGrpNfeSat.EditValue))

                cmbGrupoIcms.Text = ""
                cmbGrupoIcms.Properties.Items.Clear()
                ' The ICMS choices depend on both the store's tax regime and the selected document
                ' type.
                cmbGrupoIcms.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboIcms(licenca.Cliente(0).DadosFiscais.RegimeEmpresa, rdoGrpNfeSat.EditValue))

                ' Unlike the combos above it, the IPI combo keeps its current text when its items
                ' are refilled.
                cmbGrupoIpi.Properties.Items.Clear()
                cmbGrupoIpi.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheComboIpi)

                cmbEstadoOrigem.Properties.Items.Clear()
                cmbEstadoDestino.Properties.Items.Clear()

                cmbEstadoOrigem.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombosEstado())
                cmbEstadoDestino.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombosEstado())
                ' Origin and destination both default to the store's own state, so a new group
                ' starts as same-state until the user changes either one.
                cmbEstadoOrigem.SelectedItem = licenca.Cliente(0).Endereco.Uf
                cmbEstadoDestino.SelectedItem = licenca.Cliente(0).Endereco.Uf
            End If

            ' The grid reloads in both branches, after DocumentoFiscal has been set for the
            ' current radio value.
            CarregaGridGrupoFiscal()

            ' The interstate rate lists are refilled on every call, whichever value
            ' somenteComboCategoria has.
            cmbAliquotaEnvolvidas.Properties.Items.Clear()
            cmbAliquotaEnvolvidas.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombosInterestadualAliquotaEnvolvida)
            cmbAliquotaProvisorio.Properties.Items.Clear()
            cmbAliquotaProvisorio.Properties.Items.AddRange(cadastro.Produtos.GrupoFiscal.PreencheCombosInterestadualAliquotaProvisoria)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub


    Public Sub Fechar()
        Try
            ' Does nothing while the form is hidden, so a second call cannot log the exit twice.
            If Visible = True Then

                ' No is the default button, so pressing Enter keeps the screen open.
                If MsgBox("Deseja sair?", MsgBoxStyle.Question _
                                 Or MsgBoxStyle.YesNo _
                                 Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou a tela de cadastro de Grupos Fiscais.", OperacoesFormularioEnum.SAIDA, 0)
                    ' Hide keeps the instance and its loaded state, so the same form can be shown
                    ' again without rebuilding the grid.
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregaPainel(ByVal PainelBase As DevExpress.XtraEditors.PanelControl, ByVal FormularioBase As System.Windows.Forms.Form)
        Try
            ' Removes whatever the panel held before, so only one embedded form is visible at a
            ' time.
            PainelBase.Controls.Clear()
            ' WinForms refuses to add a top-level form as a child control, so TopLevel must be
            ' False before the Add below.
            FormularioBase.TopLevel = False
            PainelBase.Controls.Add(FormularioBase)
            ' Places the embedded form 1 pixel in from the panel's top-left corner.
            FormularioBase.Left = 1
            FormularioBase.Top = 1
            FormularioBase.Show()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub


End Class
