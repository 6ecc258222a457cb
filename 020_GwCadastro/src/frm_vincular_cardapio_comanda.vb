' Shows the point of sale's authenticated comandas in a grid and lets the user link each one to a
' menu by picking from a combo box in the "cardapio" column. When the form is shown, configuration
' and license data are loaded first, then the combo list is rebuilt and the grid is bound to the
' store's comanda list. Picking a combo item writes the focused row's choice back through
' SetorCardapio straight away. The shared SetorCardapio object carries the store id and
' description into each save call.
Option Compare Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class frm_vincular_cardapio_comanda
    Public SetorCardapio As cls_setor_cardapio = New cls_setor_cardapio
    Dim utilitarios As CytaRio.Funcoes = New CytaRio.Funcoes
    Dim licenca As GwLicenca.Gw.Licenca = New GwLicenca.Gw.Licenca
    Dim configuracao As MireVel.Configuracao.Funcoes = New MireVel.Configuracao.Funcoes
    Dim colCardapioRepo As RepositoryItemComboBox = New RepositoryItemComboBox()
    ''' <summary>
    ''' Columns and the combo repository are set up before the handler is attached, so the handler
    ''' is wired to an editor that already belongs to the "cardapio" column.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        CriaGrid()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler colCardapioRepo.SelectedIndexChanged, AddressOf colCardapioRepo_ChangedSelectedIndex
    End Sub
    ''' <summary>
    ''' Creates five columns with the shared helper. The flag lists differ between "cardapio" and
    ''' the other four. The combo is then bound as the "cardapio" editor. DisableTextEditor stops
    ''' typing, so a cell can only take a value that is in the list.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            colCardapioRepo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            utilitarios.CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, True, "cardapio", "Cardápio", DevExpress.Utils.FormatType.None, True, True, "", True, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "pc", "Nº Comanda", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", True, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "identificacao", "Mac", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The repository item is registered with the grid control before it is assigned as the
            ' column editor.
            grdControlLicenca.RepositoryItems.Add(colCardapioRepo)
            grdViewLicenca.Columns("cardapio").ColumnEdit = colCardapioRepo

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' Recreates any helper that is Nothing before use. The configuration and license data loaded
    ''' here are needed by CarregaListagemLicenca, which the Shown handler calls next.
    ''' </summary>
    Private Sub Inicializar()
        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
            End If
            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
            End If
            configuracao.ObterConfiguracao(0)
            licenca.ObterDadosLicenca()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    Public Sub CarregaListagemLicenca()
        Try
            CarregaSetoresCardapio()
            ' IdLoja comes from the first license client and must be set before the list call. If
            ' that client is missing, the exception is logged and the grid is left unbound.
            SetorCardapio.IdLoja = CLng(licenca.Cliente(0).DadosFiscais.IdLoja)
            grdControlLicenca.DataSource = SetorCardapio.AppCarregaListaComandasAutenticadasPdv(False)
            grdViewLicenca.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' Adds only names not already in the combo, so a sector found in both sources, or one equal to
    ''' a fixed entry, appears once. Contains compares by equality, so entries that differ only in
    ''' case are both kept.
    ''' </summary>
    Private Sub AddSetores(setores As String())
        Try
            For Each s In setores
                If Not colCardapioRepo.Items.Contains(s) Then
                    colCardapioRepo.Items.Add(s)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub CarregaSetoresCardapio()
        Try
            ' Clearing first stops repeated loads from piling up duplicates. The blank first entry
            ' lets a row be set to no menu.
            colCardapioRepo.Items.Clear()
            colCardapioRepo.Items.Add("")
            colCardapioRepo.Items.Add("CARDAPIO DIGITAL")
            colCardapioRepo.Items.Add("GW FAST")
            colCardapioRepo.Items.Add("GW COMANDA")
            colCardapioRepo.Items.Add("GW TOTEM")

            Dim setores As String() = SetorCardapio.AppListagemSetoresCardapio()
            AddSetores(setores)
            Dim setoresTablet As DataTable = configuracao.AppCarregaSetoresTablet()
            ' Select() with no filter returns every row of the tablet sector table, and each row's
            ' "text" value becomes a combo entry.
            Dim setoresTabletArray As String() = setoresTablet.Select.Select(Function(s) CStr(s("text"))).ToArray
            AddSetores(setoresTabletArray)


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    ''' <summary>
    ''' PostEditor commits the combo's pending value into the data row. Without it,
    ''' linha("cardapio") would still hold the old value when saved. The row must also contain an
    ''' "id" field, which is used as the key for the update.
    ''' </summary>
    Public Sub GravarSetorCardapio()
        Try
            grdControlLicenca.FocusedView.PostEditor()
            Dim linha As DataRow = grdViewLicenca.GetFocusedDataRow
            If Not IsNothing(linha) Then
                SetorCardapio.Descricao = CStr(linha("cardapio"))
                SetorCardapio.AppAlteraSetorCardapio(CLng(linha("id")))
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    Private Sub Fechar()
        Try
            ' Hides instead of closing, so the same instance can be shown again.
            If Me.Visible Then Me.Hide()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub
    Private Sub frm_vincular_cardapio_comanda_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Inicializar()
        CarregaListagemLicenca()
    End Sub

    Private Sub frm_vincular_cardapio_comanda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Fechar()
    End Sub
    ''' <summary>
    ''' Fires on every selection change in the combo, so each pick is saved at once with no separate
    ''' save step.
    ''' </summary>
    Private Sub colCardapioRepo_ChangedSelectedIndex(ByVal sender As Object, ByVal e As EventArgs)
        Me.GravarSetorCardapio()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFechar.ItemClick
        Me.Fechar()
    End Sub

    ''' <summary>
    ''' Shades every column except "cardapio" dark gray with white text, which marks the menu column
    ''' as the one meant for editing.
    ''' </summary>
    Private Sub grdViewLicenca_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdViewLicenca.CustomDrawCell
        Select Case e.Column.FieldName
            Case "pc", "operador", "datahora", "identificacao"
                e.Appearance.BackColor = Color.DimGray
                e.Appearance.ForeColor = Color.White

        End Select
    End Sub
End Class
