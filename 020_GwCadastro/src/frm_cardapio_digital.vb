' Maintains a digital menu as two tile views, one of menus and one of the selected menu's
' submenus, plus a checkbox grid of categories that can be attached to a menu as submenus. Every
' load and save goes through one lazily created cls_cardapio_digital instance whose properties are
' set just before each call. Form load runs NovoFormLoad: it clears the view, fills the category
' grid, then loads the menu tiles with the first one selected, which also loads that menu's
' submenus. Saving, deleting, icon and image changes and reordering each write through cadastro
' and then reload the tiles. Each tile's picture is downloaded while the tile is customized.
' Option Compare Text makes string comparisons here case-insensitive, so "menu" also matches the
' "MENU" case in AbrirOrdenacao.
Option Compare Text

Imports System.IO
Imports GwEnum
Imports CytaRio
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Net

Public Class frm_cardapio_digital
    Dim frm_icones As frm_cardapio_digital_icone
    Dim licenca As New GwLicenca.Gw.Licenca
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Shared by every method and created on first use by whichever method runs first. Its
    ''' properties carry over between calls, so each caller sets the fields it needs right before
    ''' calling a load or save method.
    ''' </summary>
    Dim cadastro As cls_cardapio_digital
    Dim dtCombo As DataTable
    Dim dtGrupo As DataTable
    Dim dtMenu As DataTable

    Dim imgTemp As String
    Dim iconeNomeTempo As String
    Dim StopLoop As Integer = 0
    ''' <summary>
    ''' Untyped, so it is used late-bound. ValidarGravar fills it with the selected category row
    ''' handles, and Gravar reads it again after the confirmation. Several methods declare a local
    ''' of the same name that hides this field.
    ''' </summary>
    Dim selecionado
    ''' <summary>
    ''' A tile template element bound to the "submenu" column. GriarGrids styles it as a 20-pixel
    ''' strip that spans the tile, with a semi-transparent black background (alpha 150) and the text
    ''' at the bottom centre.
    ''' </summary>
    Dim leftPanel As New TileViewItemElement


    ''' <summary>
    ''' The hidden backing fields _nomeUsuario and _codigoUsuario are recorded as the operator on
    ''' saves, icon changes and deletions.
    ''' </summary>
    Public Property NomeUsuario As String
    Public Property CodigoUsuario As Integer

    ''' <summary>
    ''' Passed to the menu and category loads and to the menu, icon and submenu saves through
    ''' cadastro, so all of them work on this sector only.
    ''' </summary>
    Public setorCardapio As String = ""
    Sub New()
        InitializeComponent()
        Me.BackColor = Color.White
        ' Must run after InitializeComponent, because it configures the designer's grid and tile
        ' view.
        GriarGrids()

    End Sub

    Public Sub NovoFormLoad()
        Try

            ' The order matters. CarregarSubGrupoCategorias creates cadastro before Idloja is set
            ' below. If either loader throws, the Catch logs it and Idloja is not assigned.
            Call Limpar()
            Call CarregarSubGrupoCategorias()
            ' Index 0 selects the first menu tile, and that also loads its submenus.
            Call CarregarGridCadastrados(0)
            licenca.ObterDadosLicenca()
            cadastro.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub Novo()
        Try
            Call NovoFormLoad()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub
    Public Sub Limpar()
        Try
            cboMenu.Text = ""
            tvControlSubMenu.DataSource = Nothing

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub

    Public Sub GriarGrids()
        Try

            ' Binds the category grid to categoria_ecommerce under the caption SUBMENU, with a
            ' Count summary. The rows ticked in this grid are the ones Gravar attaches to the
            ' menu.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {
                                               .grdControl = grdControlSubMenu,
                                               .grdView = grdViewSubMenu,
                                               .limparGrid = True,
                                               .captionDaColuna = "SUBMENU",
                                               .nomeCampoTabela = "categoria_ecommerce",
                                               .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                               .exibirCampoAgrupamento = False,
                                               .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                                               .configuracaoFonteLinha = New cls_configuracao_grid_linha With {
                                                    .tamanhoFonte = 10}
                                               })
            grdViewSubMenu.OptionsSelection.MultiSelect = True
            ' Checkbox row selection is what GetSelectedRows returns in ValidarGravar and Gravar.
            grdViewSubMenu.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            leftPanel.StretchHorizontal = True
            leftPanel.Column = tvSubMenu.Columns("submenu")
            leftPanel.Height = 20
            leftPanel.TextAlignment = TileItemContentAlignment.BottomCenter
            leftPanel.TextLocation = New Point(0, 5)
            leftPanel.Appearance.Normal.BackColor = Color.FromArgb(150, 0, 0, 0)
            tvSubMenu.TileTemplate.Add(leftPanel)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick a JPEG or PNG for the first selected submenu tile and stores it through
    ''' InserirImagemTabletMesa, keyed by the store, the submenu name and the row id. When no tile
    ''' is selected, indexing (0) raises and the Catch logs it.
    ''' </summary>
    Public Sub GravarImgSubmenu()
        Try
            Dim caminhoArquivo As String = String.Empty
            Dim linha = tvSubMenu.GetSelectedRows()(0)
            Dim row As DataRow = tvSubMenu.GetDataRow(linha)
            Dim operacao As New Operacoes

            If Not IsNothing(row) Then
                Using opendialog As New OpenFileDialog
                    opendialog.Filter = "JPEG (*.jpg)|*.jpg|PNG (*.png)|*.png"
                    Dim s = opendialog.ShowDialog()
                    If s = DialogResult.OK Then
                        operacao.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        operacao.Produtos.GrupoSubgrupo.Subgrupo = row("submenu")
                        operacao.Produtos.GrupoSubgrupo.IdGrupo = row("id")
                        operacao.Produtos.GrupoSubgrupo.InserirImagemTabletMesa(opendialog.FileName)
                        ' Reloading rebinds the submenu tiles, so StyleItem downloads the new
                        ' picture.
                        Call Me.CarregarSubMenuGrupoSelecionado()
                    End If

                End Using


            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub
    Public Sub CarregarSubMenuGrupoSelecionado()
        Try
            Dim selecionado() As Integer = tvViewMenu.GetSelectedRows()
            Dim row As DataRow


            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            If selecionado.Length > 0 Then
                row = tvViewMenu.GetDataRow(selecionado(0))
                If IsNothing(row) Then Exit Sub

                cadastro.SetorCardapio = setorCardapio
                ' A blank menu or icon is sent as a single space rather than an empty string.
                cadastro.Menu = IIf(String.IsNullOrEmpty(row("menu")), " ", row("menu"))
                cadastro.Icone = IIf(String.IsNullOrEmpty(row("icone")), " ", row("icone"))
                Dim dtSubmenu As DataTable = cadastro.CarregarSubMenuGrupoSelecionado
                ' The new Boolean column starts False for every row. The value 0 is converted to
                ' False.
                dtSubmenu.Columns.Add("check", GetType(Boolean))
                For Each item As DataRow In dtSubmenu.Rows
                    row = item
                    row("check") = 0
                Next

                tvControlSubMenu.DataSource = dtSubmenu

                ' After the loop, row is the last submenu row, so the combo shows that row's
                ' "menu". When there are no submenus, it shows the selected menu tile's own
                ' "menu".
                cboMenu.Text = row("menu")
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub CarregarSubGrupoCategorias()
        Try
            Dim dtCombo As New DataTable
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            ' Loads the categories of setorCardapio. An empty result leaves the grid bound to
            ' whatever it showed before. Exceptions are rethrown to the caller.
            dtCombo = cadastro.CarregarSubGrupoCategorias(setorCardapio, False)
            If dtCombo.Rows.Count > 0 Then
                grdControlSubMenu.DataSource = dtCombo
                grdViewSubMenu.BestFitColumns()
            End If


        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Attaches each category ticked in the grid to the menu named in cboMenu, with one
    ''' cadastro.Gravar call per row. All rows share the same menu, icon and operator.
    ''' </summary>
    Public Sub Gravar()
        Try
            If Me.ValidarGravar Then
                If IsNothing(cadastro) Then
                    cadastro = New cls_cardapio_digital
                End If
                ' Captured before Novo, which reselects the first menu tile. That way the
                ' previously selected tile can be restored afterwards.
                Dim selecionadoMenu() As Integer = tvViewMenu.GetSelectedRows()
                cadastro.SetorCardapio = setorCardapio
                cadastro.Menu = cboMenu.Text
                cadastro.Icone = Path.GetFileNameWithoutExtension(iconeNomeTempo)
                cadastro.CodigoOperador = _codigoUsuario
                cadastro.NomeOperador = _nomeUsuario
                If MessageBox.Show("Você confirma a gravação do(s) menus(s)!", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
                ' The form stays disabled while saving. The Catch re-enables it if a save throws.
                Me.Enabled = False
                selecionado = grdViewSubMenu.GetSelectedRows()
                For i As Long = 0 To selecionado.Length - 1
                    Dim row As DataRow = grdViewSubMenu.GetDataRow(selecionado(i))
                    If grdViewSubMenu.IsValidRowHandle(i) Then
                        If Not IsNothing(row) Then
                            cadastro.SubMenu = row("categoria_ecommerce")
                            cadastro.Gravar()
                        End If
                    End If
                Next
                ' Novo reloads everything at index 0. The call below then reloads again at the
                ' index captured earlier, so the same menu tile stays selected.
                Call Novo()
                If selecionadoMenu.Length > 0 Then
                    Dim registro = tvViewMenu.GetRow(selecionadoMenu(0))
                    Call Me.CarregarGridCadastrados(selecionadoMenu(0))
                End If
                Me.Enabled = True
            End If
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the icon picker as a modal dialog for the selected menu and saves the chosen file
    ''' name, without its extension, as that menu's icon. With no menu selected, the thrown
    ''' exception goes to the Catch, which restores the controls and logs it.
    ''' </summary>
    Public Sub AbrirIcone()
        Try
            Dim selecionado() As Integer = tvViewMenu.GetSelectedRows()
            If IsNothing(frm_icones) Then
                frm_icones = New frm_cardapio_digital_icone
            End If
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            If selecionado.Length <= 0 Then Throw New Exception("Menu não selecionado!")
            ' Disabled during the modal dialog. Both the success path and the Catch re-enable
            ' these controls and refocus the form.
            Me.Enabled = False
            tvControlSubMenu.Enabled = False
            frm_icones.ShowDialog()
            If Not String.IsNullOrEmpty(frm_icones.nomeArquivo) Then
                cadastro.SetorCardapio = setorCardapio
                cadastro.Menu = tvViewMenu.GetRow(selecionado(0))("menu")
                cadastro.Icone = Path.GetFileNameWithoutExtension(frm_icones.nomeArquivo)
                cadastro.CodigoOperador = _codigoUsuario
                cadastro.NomeOperador = _nomeUsuario
                cadastro.GravarIcone()
                Call CarregarGridCadastrados(0)
            End If
            Me.Enabled = True
            utilitarios.FocaFormulario(Me)
            tvControlSubMenu.Enabled = True
        Catch ex As Exception
            Me.Enabled = True
            tvControlSubMenu.Enabled = True
            utilitarios.FocaFormulario(Me)
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Loads the menu tiles of setorCardapio, selects the tile at linha (the last one when linha is
    ''' past the end) and shows its submenus.
    ''' </summary>
    Public Sub CarregarGridCadastrados(ByVal linha As Integer)
        Try
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            dtMenu = cadastro.CarregarGridCadastrado(setorCardapio)
            tvControlMenu.DataSource = dtMenu
            ' Cleared first, so when the sector has no menus the submenu tiles stay empty.
            tvControlSubMenu.DataSource = Nothing
            If dtMenu.Rows.Count > 0 Then
                ' Clamps to the valid range: with 3 menus, linha 5 becomes 2 and linha -1 becomes
                ' 0.
                Dim handle As Integer = Math.Max(0, Math.Min(linha, dtMenu.Rows.Count - 1))
                tvViewMenu.ClearSelection()
                tvViewMenu.FocusedRowHandle = handle
                tvViewMenu.SelectRow(handle)
                Call CarregarSubMenuGrupoSelecionado()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub Fechar()
        Try
            Call Limpar()
            ' Hidden rather than closed, so the instance and its fields stay alive for the next
            ' time it is shown.
            Me.Hide()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Stores the current on-screen order of menus or submenus. Each row is saved with its loop
    ''' index (0, 1, 2...) as its position, and the tiles are then reloaded.
    ''' </summary>
    Public Sub AbrirOrdenacao(ByVal tipoOrdenacao As String)
        Try
            Me.Enabled = False
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            ' Values other than SUBMENU and MENU match no case. For them the form is only
            ' disabled and re-enabled.
            Select Case tipoOrdenacao
                Case "SUBMENU"
                    For row As Integer = 0 To tvSubMenu.DataRowCount - 1
                        Dim newRow As DataRow = tvSubMenu.GetDataRow(row)
                        ' Submenus are saved under their own name and the name of their menu.
                        ' Menus below pass an empty second name.
                        cadastro.GravarOrdenacao("SUBMENU", row, newRow("submenu"), newRow("menu"))
                    Next
                    Call Me.CarregarSubMenuGrupoSelecionado()

                Case "MENU"
                    For row As Integer = 0 To tvViewMenu.DataRowCount - 1
                        Dim newRow As DataRow = tvViewMenu.GetDataRow(row)
                        cadastro.GravarOrdenacao("MENU", row, newRow("menu"), "")
                    Next
                    Call Me.CarregarGridCadastrados(0)

            End Select
            Me.Enabled = True
            utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes, by id, the submenu tiles that were checked by clicking (see tvSubMenu_ItemClick),
    ''' recording the operator of the deletion. It then reloads at the selected menu index. If no
    ''' menu is selected, indexing selecionadoMenu(0) raises after the deletions have run, and the
    ''' Catch logs it.
    ''' </summary>
    Public Sub DeletaCadastro()
        Try
            Dim selecionadoMenu() As Integer = tvViewMenu.GetSelectedRows()
            Dim selecionado() As Integer = tvSubMenu.GetCheckedRows()
            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If
            If selecionado.Length <= 0 Then
                MessageBox.Show("Necessário selecionar um submenu, operação cancelada!", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                Exit Sub
            End If
            If MessageBox.Show("Deseja deletar cadastro?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            For i As Long = 0 To selecionado.Length - 1
                Dim row As DataRow = tvSubMenu.GetDataRow(selecionado(i))
                If tvSubMenu.IsValidRowHandle(i) Then
                    If Not IsNothing(row) Then
                        cadastro.Id = row("id")
                        cadastro.CodigoOperadorExclusao = _codigoUsuario
                        cadastro.NomeOperadorExclusao = _nomeUsuario
                        cadastro.DeletarCadastro()
                    End If
                End If
            Next
            Call Me.CarregarGridCadastrados(selecionadoMenu(0))
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.FocaFormulario(Me)
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every tile as it is customized. A menu tile gets dark colours and its icon,
    ''' downloaded from CaminhoPadraoIcones plus icone and ".png". A submenu tile gets its
    ''' img_submenu, downloaded from the server path, as its background.
    ''' </summary>
    Public Sub StyleItem(ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItem, ByVal isMenu As Boolean)
        Try
            ' Read from the submenu view first. For menu tiles it is replaced with the row from
            ' the menu view.
            Dim newRow As DataRow = tvSubMenu.GetDataRow(e.RowHandle)
            Dim caminhoArquivo As String = ""

            If isMenu Then
                e.AppearanceItem.Normal.ForeColor = Color.White
                e.AppearanceItem.Focused.BackColor = ColorTranslator.FromHtml("#FF372C")
                e.AppearanceItem.Normal.BackColor = ColorTranslator.FromHtml("#303030")
                newRow = tvViewMenu.GetDataRow(e.RowHandle)
                caminhoArquivo = cadastro.CaminhoPadraoIcones & newRow("icone") & ".png"
            Else
                caminhoArquivo = utilitarios.CaminhoCompletoServidorWamp & newRow("img_submenu")
            End If
            If caminhoArquivo <> "" Then
                ' This inner Try keeps a failed download from stopping the tile styling. The
                ' failure is logged with the third argument False.
                Try
                    Using c As New WebClient
                        utilitarios.ObterConfigServidor()
                        Using stream As IO.MemoryStream = New IO.MemoryStream(c.DownloadData(caminhoArquivo))
                            Using bmp As Bitmap = Bitmap.FromStream(stream)
                            If isMenu Then
                                ' Menu icons are resized to 50x50 and then drawn unscaled and
                                ' centred.
                                Dim bmpdois As New Bitmap(bmp, 50, 50)
                                e.Image = bmpdois
                                e.ImageAlignment = TileItemContentAlignment.MiddleCenter
                                e.ImageScaleMode = TileItemImageScaleMode.NoScale
                            Else


                                ' A copy is made because bmp and its stream are disposed when the
                                ' Using blocks end. The copy stays valid after that.
                                e.BackgroundImage = New Bitmap(bmp)
                                e.BackgroundImageScaleMode = TileItemImageScaleMode.ZoomInside
                                e.BackgroundImageAlignment = TileItemContentAlignment.MiddleCenter

                            End If
                            End Using

                        End Using
                    End Using
                Catch err As Exception
                    utilitarios.GravaErroGeral(err, , False)
                End Try
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Requires a menu description and at least one ticked category. If an exception is caught, the
    ''' function ends without a Return, so it yields False.
    ''' </summary>
    Public Function ValidarGravar() As Boolean
        Try
            If CBool(cboMenu.Text = "") Then
                MessageBox.Show("Descrição não informada, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                cboMenu.Focus()
                Return False
            End If
            selecionado = grdViewSubMenu.GetSelectedRows()
            If selecionado.Length <= 0 Then
                MessageBox.Show("Necessário selecionar ao menos 1 (Um) SUBMENU, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Function

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call Fechar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call Gravar()
    End Sub

    Private Sub btnDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call DeletaCadastro()
    End Sub

    Private Sub frm_cardapio_digital_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Call Novo()
        If e.KeyCode = Keys.F5 Then Call Gravar()
        If e.KeyCode = Keys.Escape Then Call Fechar()
        If e.KeyCode = Keys.F7 Then Call AbrirOrdenacao("MENU")
        ' Delete is ignored while the combo has focus, so the key still edits its text.
        If e.KeyCode = Keys.Delete AndAlso Not cboMenu.ContainsFocus Then Call DeletaCadastro()
    End Sub

    Private Sub pieIconeDescricao_DoubleClick(sender As Object, e As EventArgs)
        Call AbrirIcone()

    End Sub

    Private Sub btnOrdenarDescricao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call AbrirOrdenacao("MENU")
    End Sub

    Private Sub btnOrdernaCategorias_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call AbrirOrdenacao("SUBMENU")
    End Sub

    Private Sub frm_cardapio_digital_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Novo()

    End Sub

    Private Sub cboCategoria_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnSlide_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
    Private Sub grdControlSalvos_KeyDown(sender As Object, e As KeyEventArgs)

    End Sub

    Private Sub grdControlMenu_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Selecting a menu tile loads that menu's submenus.
    ''' </summary>
    Private Sub tvViewMenu_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvViewMenu.ItemClick
        Call Me.CarregarSubMenuGrupoSelecionado()
    End Sub

    Private Sub tvSubMenu_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvSubMenu.ItemCustomize
        Call StyleItem(e.Item, False)
    End Sub

    Private Sub tvViewMenu_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvViewMenu.ItemCustomize
        Call StyleItem(e.Item, True)
    End Sub

    Private Sub tvSubMenu_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvSubMenu.ItemClick
        ' Toggles the tile's checked state, which DeletaCadastro reads through GetCheckedRows. The
        ' lines below restyle the tile: unchecked tiles are dark with no border, and checked tiles
        ' are red with a red border.
        If Not IsNothing(e.Item) Then e.Item.Checked = Not e.Item.Checked
        e.Item.BorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        e.Item.AppearanceItem.Normal.ForeColor = Color.White
        e.Item.AppearanceItem.Focused.BackColor = ColorTranslator.FromHtml("#303030")
        e.Item.AppearanceItem.Normal.BackColor = ColorTranslator.FromHtml("#303030")
        e.Item.AppearanceItem.Normal.BorderColor = Color.Transparent
        If e.Item.Checked Then
            e.Item.BorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Always
            e.Item.AppearanceItem.Normal.ForeColor = Color.White
            e.Item.AppearanceItem.Normal.BackColor = ColorTranslator.FromHtml("#FF372C")
            e.Item.AppearanceItem.Normal.BorderColor = ColorTranslator.FromHtml("#FF372C")
            e.Item.AppearanceItem.Focused.BackColor = ColorTranslator.FromHtml("#FF372C")
            e.Item.AppearanceItem.Focused.BorderColor = ColorTranslator.FromHtml("#FF372C")

            ' Lets the tile repaint with its new colours straight away.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a submenu tile picks a new image for it, and double-clicking a menu tile
    ''' opens the icon picker.
    ''' </summary>
    Private Sub tvSubMenu_ItemDoubleClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvSubMenu.ItemDoubleClick
        Call Me.GravarImgSubmenu()
    End Sub

    Private Sub tvViewMenu_ItemDoubleClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tvViewMenu.ItemDoubleClick
        Call Me.AbrirIcone()
    End Sub
End Class
