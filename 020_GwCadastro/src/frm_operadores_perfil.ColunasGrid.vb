' Builds the permission grid for a profile form when the form is constructed. The constructor
' creates the designer controls and then adds six columns through a shared utility: a group, a
' description and four permission flags. One check-box editor is shared by the four flag columns
' and maps stored 1 and 0 to ticked and unticked. Header alignment and the click behaviour of the
' grid are then set. Any exception is logged rather than thrown, so the form still opens.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Accessibility

Partial Public Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    Friend cadastro As New GwCadastro.Operacoes
    Dim utilitarios As New CytaRio.Funcoes
    Dim licenca As New GwLicenca.Gw.Licenca
    Friend idLojaCadastro As Integer = 0
    ''' <summary>
    ''' The three permission flags start False, and the store id starts at 0, until other code sets
    ''' them.
    ''' </summary>
    Friend PerfilGravar As Boolean = False
    Friend PerfilExcluir As Boolean = False
    Friend PerfilEditar As Boolean = False
    Dim CodigoOperadorLogado As Integer = 0
    Dim NomeOperadorLogado As String = ""
    Dim PerfilLogado As String = ""

    Public Sub New()
        InitializeComponent()
        ' This has to run after InitializeComponent, because grdViewPerfil and grdControlPerfil
        ' only exist once the designer code has run.
        CriaColunasGrid()
    End Sub

    Sub CriaColunasGrid()
        Try
            ' A single editor instance serves all four flag columns, so a change to it affects
            ' every one of them.
            Dim repositoryCheck As New RepositoryItemCheckEdit
            repositoryCheck.ValueChecked = 1
            repositoryCheck.ValueUnchecked = 0
            repositoryCheck.ValueGrayed = ""

            ' The first call alone passes True as the third argument. The others differ only in
            ' field name, caption and the seventh argument, which is True for the four flag
            ' columns.
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, True, "grupo_perfil", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "descricao_perfil", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "visualizar", "Visualizar", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "editar", "Alterar", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "gravar", "Inserir", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "excluir", "Excluir", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' The lookups by field name rely on the columns created above, so these lines must
            ' stay after those calls.
            grdViewPerfil.Columns("visualizar").ColumnEdit = repositoryCheck
            grdViewPerfil.Columns("editar").ColumnEdit = repositoryCheck
            grdViewPerfil.Columns("gravar").ColumnEdit = repositoryCheck
            grdViewPerfil.Columns("excluir").ColumnEdit = repositoryCheck

            grdViewPerfil.Appearance.HeaderPanel.TextOptions.HAlignment = HorzAlignment.Center

            ' This overrides the centred header set just above for the description column only.
            grdViewPerfil.Columns("descricao_perfil").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            ' The editor opens on mouse press, so a flag can be toggled with a single click.
            grdViewPerfil.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Catch ex As Exception
            ' The exception is not rethrown, so the constructor completes even if only some
            ' columns were created.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Geral, True)
        End Try
    End Sub

End Class
