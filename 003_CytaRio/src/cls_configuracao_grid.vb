' Holds the settings for a DevExpress grid view and its columns as mutable properties, and paints
' the row preview area of the attached view. Grid-wide switches, per-column values and nested
' appearance objects for the header, rows and footer all live on one instance. The footer
' appearance type supplies its own defaults for colour, font and alignment. The preview colours
' depend on two things: whether the row is selected, and whether the grid control has focus.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Public Class cls_configuracao_grid
    'CONFIGURAÇÂO GERAL DA GRID

    Public Property Rodape As New cls_configuracao_grid_rodape
    ''' <summary>
    ''' WithEvents means the preview handler follows whichever view is assigned here, and assigning
    ''' a new view detaches the old one.
    ''' </summary>
    Public WithEvents grdView As GridView
    Public Property posicaoColuna As Integer
    ''' <summary>
    ''' Must be set before any preview is drawn, because the handler reads IsFocused on every row.
    ''' </summary>
    Public Property grdControl As GridControl
    ''' <summary>
    ''' These start as explicit False rather than DefaultBoolean.Default, so the view's own default
    ''' is not used unless a caller changes them.
    ''' </summary>
    Public Property mostrarPainelDeAgrupamento As DefaultBoolean = DefaultBoolean.False
    Public Property permitirPainelDeBusca As DefaultBoolean = DefaultBoolean.False
    Public Property mostrarLinhasVerticais As DefaultBoolean = DefaultBoolean.False
    Public Property mostrarLinhasHorizontais As DefaultBoolean = DefaultBoolean.False

    Public Property limparGrid As Boolean
    Public Property nomeCampoTabela As String 'representa o nome do campo vindo da tabela
    Public Property captionDaColuna As String 'representa o label do campo
    Public Property tipoColuna As FormatType
    Public Property habilitarEdicaoDados As Boolean
    Public Property habilitarProcuraColuna As Boolean
    Public Property formatacaoDoCampo As String = ""
    Public Property habilitaSomaDaColuna As Boolean
    Public Property colunaVisivel As Boolean = True
    Public Property permitirOrdenacaoDaColuna As Boolean = True
    Public Property criaCampoMemo As Boolean = False
    Public Property permitirRemoverColua As Boolean = True
    Public Property exibirCampoAgrupamento As Boolean = False
    Public Property exibirRodape As Boolean = False
    Public Property habilitarSomaCustomizada As Boolean = False
    'o filtro na grid é virtual browser 
    'para exibir pesquisa no rodape da grid como um select automático
    Public Property habilitarFiltroNaGrid As Boolean = False
    Public Property larguraFixa As Boolean = True
    Public Property permitirMenuNaColuna As Boolean = False
    Public Property permitirMenuNoRodape As Boolean = False
    Public Property permitirMenuNoCampoAgrupamento As Boolean = False
    Public Property destacarLinha As Boolean = False
    Public Property habilitarBotaoNaSubGrid As Boolean = True
    Public Property habilitaDetalheSubGrid As Boolean = True
    Public Property habilarViewSubGrid As Boolean = True
    Public Property showColumnHeaders As Boolean = True
    Public Property visualizacaoGrupo As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
    Public Property tipoCalculo As SummaryItemType = SummaryItemType.Sum
    Public Property destacarCampoLinhaAbaixo As Boolean = False
    Public Property posicaoLinhaAbaixo As Integer = 0
    Public Property tamanhoMinimo As Integer = 0
    Public Property tamanhoMaximo As Integer = 0
    Public Property larguraColuna As Integer = 0
    Public Property ColumnPanelRowHeight As Integer = 35
    ''' <summary>
    ''' Each of these nested objects is a separate instance, created with this object. Rodape and
    ''' configuracaoFonteRodapeGrid are two independent footer settings objects of the same type.
    ''' </summary>
    Public Property configuracaoFonteCabecalhoColuna As New cls_configuracao_grid_cabecalho
    Public Property configuracaoFonteLinha As New cls_configuracao_grid_linha
    Public Property configuracaoFonteRodapeGrid As New cls_configuracao_grid_rodape
    Public Property modoDeFiltroColuna As ColumnFilterMode


    ' NOVA PROPRIEDADE PARA USAR CONFIGURAÇÕES NO MODELO ANTIGO NAS GRIDS
    Public Property usarFiltroAntigoNasGrids As Boolean


    ''' <summary>
    ''' Returns this same instance, not a copy, so any change made through the result also changes
    ''' this object.
    ''' </summary>
    Public Function getColuna() As cls_configuracao_grid

        Try
            Return Me

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses three cases: a selected row in a focused grid gets a fixed RGB background with white
    ''' text. A selected row in an unfocused grid uses the view's HideSelectionRow colours, and
    ''' every other row uses the view's Preview colours.
    ''' </summary>
    Private Sub grdView_CustomDrawRowPreview(sender As Object, e As RowObjectCustomDrawEventArgs) Handles grdView.CustomDrawRowPreview
        ' And does not short-circuit, so grdControl.IsFocused is evaluated even for unselected
        ' rows. A null grdControl therefore fails on every preview draw.
        If CType(Me.grdView, ColumnView).IsRowSelected(e.RowHandle) And grdControl.IsFocused Then
            e.Appearance.BackColor = Color.FromArgb(0, 153, 203)
            e.Appearance.ForeColor = Color.White
        ElseIf CType(Me.grdView, ColumnView).IsRowSelected(e.RowHandle) And (Not grdControl.IsFocused) Then
            e.Appearance.BackColor = Me.grdView.Appearance.HideSelectionRow.BackColor
            e.Appearance.ForeColor = Me.grdView.Appearance.HideSelectionRow.ForeColor
        Else
            e.Appearance.BackColor = Me.grdView.Appearance.Preview.BackColor
            e.Appearance.ForeColor = Me.grdView.Appearance.Preview.ForeColor
        End If
    End Sub
End Class

''' <summary>
''' Footer appearance with defaults of grey background (132,138,143), white text, a 12-point regular
''' font and Far alignment.
''' </summary>
Public Class cls_configuracao_grid_rodape
    Public Property testeRodape As Integer = 0
    Public Property corBackColor As Color = Color.FromArgb(132, 138, 143)
    Public Property corForeColor As Color = Color.White
    Public Property nomeFonte As String = "Roboto"
    Public Property tamanhoFonte As Int32 = 12
    Public Property estiloFonte As FontStyle = FontStyle.Regular
    Public Property alinhamento As HorzAlignment = HorzAlignment.Far
End Class

#Region "GRID - CLASSES CONFIGURAÇÃO GRID"

#End Region
