' Maintains a menu's featured items. The left grid lists products from CarregarProdutosFast and
' the right grid lists saved featured records; clicking or arrowing through either grid loads one
' product into the editors through cls_cardapio_digital. A single cadastro object carries
' CodigoProduto, Id and Ativo between loading, validating, saving, activating and deleting. The
' fields imgTemp, videoTemp and videoAtualizado hold the chosen media. Novo rebuilds columns,
' combos and grid data and resets the editors; it runs on Shown, after a save, after a delete and
' after the activation prompt. Option Compare Text makes every string = comparison here
' case-insensitive, so a Tipo of "video" matches "VIDEO".
Option Compare Text

Imports System.IO

Public Class frm_cardapio_digital_destaque

    ''' <summary>
    ''' Shared helper for grid column setup and for GravaErroGeral, which every method's Catch uses
    ''' to record the error instead of letting it reach the event handlers.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' One business object reused for every product shown. It is only recreated in AbriImg when it
    ''' is Nothing, so values from the previous product stay until they are overwritten.
    ''' </summary>
    Dim cadastro As New cls_cardapio_digital
    ''' <summary>
    ''' Path or URL of the current image. It is a local edited file after AbriImg, or the provider
    ''' URL after a saved item is loaded; Validar requires it for VIDEO items.
    ''' </summary>
    Dim imgTemp As String
    ''' <summary>
    ''' Local copy of a chosen video under StartupPath\TempImg, or the stored MediaUrl when a saved
    ''' VIDEO item is loaded.
    ''' </summary>
    Dim videoTemp As String
    Dim rowTable As DataRow
    ''' <summary>
    ''' Set to True only after a new video file is copied in AbriImg. Gravar sends videoTemp through
    ''' SalvarMediaSlideProvedor only in that case; otherwise it keeps the MediaUrl already in
    ''' cadastro.
    ''' </summary>
    Dim videoAtualizado As Boolean = False
    Dim _codigoUsuario As String
    Dim _nomeUsuario As String
    ''' <summary>
    ''' Set by the caller before the form is shown; when True, StyleCardapioTablet removes the
    ''' window border.
    ''' </summary>
    Public cardapioTablet As Boolean
    ''' <summary>
    ''' Reachable both directly and through SetorCardapio. It is passed to CarregarGridCadastrado
    ''' and to the ordering form.
    ''' </summary>
    Public _setorCardapio As String

    Public Property NomeUsuario() As String
        Get
            Return _nomeUsuario
        End Get
        Set(value As String)
            _nomeUsuario = value
        End Set
    End Property

    Public Property CodigoUsuario() As String
        Get
            Return _codigoUsuario
        End Get
        Set(value As String)
            _codigoUsuario = value
        End Set
    End Property

    Public Property SetorCardapio() As String
        Get
            Return _setorCardapio
        End Get
        Set(value As String)
            _setorCardapio = value
        End Set
    End Property

    ''' <summary>
    ''' Each grid's first column is created with limparGrid True and the rest with False, so a new
    ''' column must go after the first call for its grid.
    ''' </summary>
    Sub CriarGrids()
        Try
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlCardapio, .grdView = Me.grdViewCardapio,
                                                                                         .limparGrid = True, .captionDaColuna = "Código Produto", .nomeCampoTabela = "codigo_produto",
                                                                                        .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarFiltroNaGrid = True, .exibirCampoAgrupamento = False,
                                                                                        .tipoCalculo = DevExpress.Data.SummaryItemType.Custom,
                                                                                        .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlCardapio, .grdView = Me.grdViewCardapio,
                                                                                         .limparGrid = False, .captionDaColuna = "Descrição", .nomeCampoTabela = "descricao_produto",
                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric, .exibirCampoAgrupamento = False, .tipoCalculo = DevExpress.Data.SummaryItemType.Custom,
                                                                                         .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            ' Several product rows can be selected, but HabilitarSelecao only uses the first entry
            ' of GetSelectedRows.
            grdViewCardapio.OptionsSelection.MultiSelect = True
            grdViewCardapio.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect


            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlSalvo, .grdView = Me.grdViewSalvo,
                                                                                         .limparGrid = True, .captionDaColuna = "Código Produto", .nomeCampoTabela = "codigo_produto",
                                                                                        .habilitarFiltroNaGrid = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .exibirCampoAgrupamento = False,
                                                                                        .tipoCalculo = DevExpress.Data.SummaryItemType.Custom,
                                                                                        .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlSalvo, .grdView = Me.grdViewSalvo,
                                                                                         .limparGrid = False, .captionDaColuna = "Descrição", .nomeCampoTabela = "descricao_produto",
                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric, .exibirCampoAgrupamento = False, .tipoCalculo = DevExpress.Data.SummaryItemType.Custom,
                                                                                         .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 10}})

            ' Only the saved grid gets the ativo column, which shows each featured record's active
            ' flag.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = Me.grdControlSalvo, .grdView = Me.grdViewSalvo,
                                                                                         .limparGrid = False, .captionDaColuna = "Ativo", .nomeCampoTabela = "ativo",
                                                                                         .tipoColuna = DevExpress.Utils.FormatType.Numeric, .exibirCampoAgrupamento = False,
                                                                                         .tipoCalculo = DevExpress.Data.SummaryItemType.Custom,
                                                                                         .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 10}})
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    Sub StyleCardapioTablet()
        Try
            If Me.cardapioTablet = True Then
                Me.FormBorderStyle = FormBorderStyle.None
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Offers only IMAGEM and VIDEO, the two values that Gravar and Validar branch on. Limpar and
    ''' Novo restore the same default duration of 15.
    ''' </summary>
    Sub PreencherCombos()
        Try
            cboTipo.Properties.Items.Clear()
            cboTipo.Properties.Items.Add("IMAGEM")
            cboTipo.Properties.Items.Add("VIDEO")
            cboTipo.Text = "IMAGEM"
            spDuracao.EditValue = 15

            txtDescricao.Width = 300
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    Sub CarregarGrids()
        Try
            ' Only the first row's setor_cardapio is copied into cadastro; an empty result leaves
            ' cadastro.SetorCardapio unchanged.
            Dim tblSetor As DataTable = cadastro.CarregarGridCadastrado(Me._setorCardapio)
            If tblSetor.Rows.Count > 0 Then
                Me.cadastro.SetorCardapio = tblSetor.Rows(0).Item("setor_cardapio")
            End If
            Me.grdControlCardapio.DataSource = Nothing
            Me.grdControlSalvo.DataSource = Nothing

            Me.grdControlCardapio.DataSource = cadastro.CarregarProdutosFast()
            Me.grdControlSalvo.DataSource = cadastro.CarregarProdutosDestaque(False, False)

            ' Column widths are fitted after binding, so they match the newly loaded rows.
            grdViewSalvo.BestFitColumns()
            grdViewCardapio.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and locks the editors first, then unlocks and loads them only when a product row is
    ''' selected. A click that selects nothing leaves the editors locked and empty.
    ''' </summary>
    Sub HabilitarSelecao()
        Try
            ' The selection is read before Limpar resets the editors.
            Dim indRows() As Integer = grdViewCardapio.GetSelectedRows
            Limpar()

            cboTipo.Enabled = False
            pieImagem.Enabled = False
            txtxTitulo.Enabled = False
            txtDescricao.Enabled = False
            spDuracao.Enabled = False
            btnGravar.Enabled = False

            If indRows.Length > 0 Then

                rowTable = Nothing
                rowTable = Me.grdViewCardapio.GetDataRow(indRows(0))

                ' CarregarDadosProduto looks up the featured record by this key.
                cadastro.CodigoProduto = rowTable("codigo_produto")

                If indRows.Length > 0 Then
                    cboTipo.Enabled = True
                    pieImagem.Enabled = True
                    txtxTitulo.Enabled = True
                    txtDescricao.Enabled = True
                    spDuracao.Enabled = True
                    btnGravar.Enabled = True
                End If

                CarregarDadosProduto()

            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: columns are built before CarregarGrids binds data. Unlike Limpar, Novo does
    ''' not clear txtDescricaoProduto, chkAtivo, imgTemp, videoTemp or cadastro's properties.
    ''' </summary>
    Sub Novo()
        Try
            StyleCardapioTablet()
            CriarGrids()
            PreencherCombos()
            CarregarGrids()
            txtDescricao.Text = ""
            txtxTitulo.Text = ""
            ' This overrides the IMAGEM default set by PreencherCombos, so the user must pick a
            ' type again before Validar passes.
            cboTipo.Text = ""
            spDuracao.EditValue = 15
            pieImagem.Image = Nothing


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Validar can clear chkAtivo when the active limit is reached, so Ativo is read from the
    ''' checkbox after validation. Media is sent through SalvarMediaSlideProvedor before
    ''' GravarCardapioDestaque stores the record.
    ''' </summary>
    Sub Gravar()
        Try
            If Validar() = True Then
                If txtDescricao.Text = "" And cboTipo.Text = "" Then

                Else
                    cadastro.DescricaoProduto = txtDescricaoProduto.Text
                    cadastro.DescricaoDestaque = txtDescricao.Text
                    cadastro.Titulo = txtxTitulo.Text
                    cadastro.Tipo = cboTipo.Text
                    ' Validar has already parsed this text successfully, because any parse
                    ' exception there makes it return the default False.
                    cadastro.Duracao = Double.Parse(spDuracao.Text)
                    cadastro.CodigoOperador = Me._codigoUsuario
                    cadastro.NomeOperador = Me._nomeUsuario
                    cadastro.Ativo = IIf(chkAtivo.Checked = True, 1, 0)

                    ' For images, the same returned URL is used as both media and thumbnail.
                    If cadastro.Tipo = "IMAGEM" Then
                        cadastro.MediaUrl = cadastro.SalvarMediaSlideProvedor("")
                        cadastro.ThumbnailUrl = cadastro.MediaUrl
                    ElseIf cadastro.Tipo = "VIDEO" Then
                        ' An unchanged video keeps the MediaUrl that CarregarDadosProduto left in
                        ' cadastro. The thumbnail call runs on every VIDEO save.
                        If Me.videoAtualizado = True Then
                            cadastro.MediaUrl = cadastro.SalvarMediaSlideProvedor(Me.videoTemp)
                        End If
                        cadastro.ThumbnailUrl = cadastro.SalvarMediaSlideProvedor("")
                    End If

                    ' On success, Novo reloads both grids and resets the editors. A False result
                    ' shows nothing here.
                    If cadastro.GravarCardapioDestaque() = True Then
                        MessageBox.Show("Concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Novo()
                    End If
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' The image picker opens from a double-click on pieImagem and the MP4 picker from btnVideos.
    ''' The form is disabled while the picker runs, and re-enabled after the type check fails or the
    ''' dialog returns.
    ''' </summary>
    Sub AbriImg(Optional ByVal isVideo As Boolean = False)
        Try
            Me.Enabled = False

            If IsNothing(cadastro) Then
                cadastro = New cls_cardapio_digital
            End If

            ' A type is required before any file can be staged.
            If String.IsNullOrEmpty(cboTipo.Text) Then
                MessageBox.Show("É necessário selecionar o tipo, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Enabled = True
                Exit Sub
            End If


            Dim myStream As Stream = Nothing
            Dim openFileDialog1 As New OpenFileDialog()

            openFileDialog1.Filter = IIf(isVideo = False, "Images (*.BMP;*.JPG;*.GIF,*.PNG,*.TIFF)|*.BMP;*.JPG;*.GIF;*.PNG;*.TIFF", "Vídeos (*.MP4)|*.MP4")
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Try
                    If System.IO.File.Exists(openFileDialog1.FileName) Then

                        If isVideo = False Then
                            ' The path returned by SalvarEditarImagem is used for the preview and
                            ' is also stored in imgTemp and cadastro.ImgSubMenu.
                            imgTemp = cadastro.SalvarEditarImagem(openFileDialog1, 1024, 1024, "DESTAQUE")
                            pieImagem.LoadAsync(imgTemp)
                            cadastro.ImgSubMenu = imgTemp
                        Else
                            Dim nameFoto As String = ""
                            If Not Directory.Exists(Application.StartupPath + "\TempImg\") Then
                                Directory.CreateDirectory(Application.StartupPath + "\TempImg\")
                            End If
                            ' The name joins CodigoProduto, Idloja, " video" and the source
                            ' extension. For example, product 12, Idloja 3 and clip.mp4 give "123
                            ' video.mp4", so the same product and store always map to the same
                            ' name.
                            nameFoto = cadastro.CodigoProduto & cadastro.Idloja & " video" & System.IO.Path.GetExtension(openFileDialog1.FileName)
                            Me.videoTemp = Application.StartupPath + "\TempImg\" + nameFoto
                            FileCopy(openFileDialog1.FileName, Me.videoTemp)
                            Me.videoAtualizado = True
                        End If


                    End If
                Catch Ex As Exception
                    ' Staging is cleared on failure, so Validar reports the missing image or
                    ' video.
                    imgTemp = ""
                    If isVideo Then
                        Me.videoAtualizado = False
                        Me.videoTemp = ""
                    End If
                    utilitarios.GravaErroGeral(Ex, , True)
                End Try

            End If
            Me.Enabled = True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every editor, including chkAtivo and txtDescricaoProduto. imgTemp, videoTemp and
    ''' cadastro are left untouched.
    ''' </summary>
    Sub Limpar()
        Try
            pieImagem.Image = Nothing
            txtDescricao.Text = ""
            txtxTitulo.Text = ""
            txtDescricaoProduto.Text = ""
            chkAtivo.Checked = False
            cboTipo.Text = ""
            spDuracao.Text = 15
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike HabilitarSelecao, the editors are enabled even when no saved row is selected.
    ''' </summary>
    Sub CarregarSalvos()
        Try
            Limpar()

            cboTipo.Enabled = True
            pieImagem.Enabled = True
            txtxTitulo.Enabled = True
            txtDescricao.Enabled = True
            spDuracao.Enabled = True
            btnGravar.Enabled = True
            rowTable = Nothing

            If grdViewSalvo.GetSelectedRows.Length > 0 Then
                ' The key comes from the focused row, not from GetSelectedRows.
                cadastro.CodigoProduto = Me.grdViewSalvo.GetFocusedDataRow.Item("codigo_produto")
                CarregarDadosProduto()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both grids. It fills the editors from the featured record if one exists, or else
    ''' from the product registration.
    ''' </summary>
    Sub CarregarDadosProduto()
        Try
            ' Id is reset so a lookup that finds nothing cannot leave the previous product's Id.
            ' After the call, Id > 0 is the only sign that a featured record exists.
            cadastro.Id = 0
            Me.videoTemp = ""
            Me.videoAtualizado = False
            cadastro.CarregarProdutoDestaque()

            If cadastro.Id > 0 Then
                cboTipo.Text = cadastro.Tipo
                ' The stored URL fills videoTemp, which satisfies Validar's video check. Because
                ' videoAtualizado stays False, Gravar will not send the video again.
                If cadastro.Tipo = "VIDEO" Then
                    Me.videoTemp = cadastro.MediaUrl
                    videoAtualizado = False
                End If
                txtDescricaoProduto.Text = cadastro.DescricaoProduto
                spDuracao.EditValue = cadastro.Duracao
                ' The thumbnail goes through ImgSubMenu. GetImagemProvedor works on that property,
                ' and the preview then reads the result back from it.
                cadastro.ImgSubMenu = cadastro.ThumbnailUrl
                cadastro.GetImagemProvedor()


                pieImagem.LoadAsync(cadastro.ImgSubMenu)
                imgTemp = cadastro.ImgSubMenu
                txtxTitulo.Text = cadastro.Titulo
                txtDescricao.Text = cadastro.DescricaoDestaque
                btnExcluir.Enabled = True
                ' An Ativo of 0 unchecks the box; any other value checks it.
                chkAtivo.Checked = IIf(cadastro.Ativo = 0, False, True)

            Else
                ' Fallback for products with no featured record. Editors are prefilled from the
                ' product registration as an inactive IMAGEM item with a duration of 15, and
                ' delete is disabled because there is nothing to delete yet. The lookup above leaves
                ' Ativo at 1 when nothing is stored; this product is not one of the active ones.
                cadastro.Ativo = 0
                ' Id > 0 afterwards means the product registration was found.
                cadastro.CarregaProdutoCadastro()
                If cadastro.Id > 0 Then
                    cboTipo.Text = "IMAGEM"
                    txtDescricao.Text = cadastro.DescricaoDestaque
                    txtxTitulo.Text = cadastro.Titulo
                    spDuracao.EditValue = 15
                    pieImagem.Image = Nothing
                    If Not String.IsNullOrEmpty(cadastro.ImgSubMenu) Then
                        Try
                            ' The stored file name is appended to the download path; for example,
                            ' abc.png becomes /GwApiPdv/api/util/download/?arquivo=abc.png. A
                            ' failure here is only logged, and the rest of the load continues.
                            cadastro.ImgSubMenu = "/GwApiPdv/api/util/download/?arquivo=" + cadastro.ImgSubMenu
                            cadastro.GetImagemProvedor()
                            pieImagem.LoadAsync(cadastro.ImgSubMenu)
                            imgTemp = cadastro.ImgSubMenu
                        Catch ex As Exception
                            utilitarios.GravaErroGeral(ex, , False)
                        End Try
                    End If
                    txtDescricaoProduto.Text = cadastro.DescricaoProduto
                    btnExcluir.Enabled = False
                    chkAtivo.Checked = False
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Requires exactly one selected saved row. It reloads that featured record, so the
    ''' confirmation shows the current description, and it records the operator before any check.
    ''' </summary>
    Sub DeletarProdutoDestaque()
        Try

            Dim indRows() As Integer = grdViewSalvo.GetSelectedRows
            Dim row As DataRow

            cadastro.CodigoOperadorExclusao = Me._codigoUsuario
            cadastro.NomeOperadorExclusao = Me._nomeUsuario

            If indRows.Length = 1 Then

                cadastro.CodigoProduto = Me.grdViewSalvo.GetDataRow(indRows(0)).Item("codigo_produto")
                cadastro.CarregarProdutoDestaque()

                If cadastro.Id > 0 Then
                    If MessageBox.Show("Deseja deletar o produto " & cadastro.DescricaoProduto & " ?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                        cadastro.DeletarProdutoDestaque()
                        ' Id is cleared so Desativar and later lookups do not act on the deleted
                        ' record.
                        cadastro.Id = 0

                        MessageBox.Show("Operação concluída com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Novo()

                    End If
                Else
                    MessageBox.Show("É necessário selecionar um produto, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("Selecione um produto em destaque!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the ordering form modally for DESTAQUES in the current sector. The Catch also
    ''' re-enables this form.
    ''' </summary>
    Sub Ordenacao()
        Try
            Me.Enabled = False

            Dim ordenacaoCardapio As New frm_ordenacao_cardapio_digital

            ordenacaoCardapio.TipoOrdenacao = "DESTAQUES"
            ordenacaoCardapio.SetorCardapio = Me._setorCardapio
            ordenacaoCardapio.ShowDialog()
            ordenacaoCardapio.Dispose()
            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Caps the saved grid's selection at 10. With 10 rows selected, selecting an 11th gives a
    ''' length of 11, so that row is unselected and a message is shown. Changes that have no single
    ''' row (negative ControllerRow) are skipped.
    ''' </summary>
    Sub VerificarProdutosAtivos(ByVal e As DevExpress.Data.SelectionChangedEventArgs)
        Try
            If e.ControllerRow >= 0 Then
                Dim selected As Boolean = Me.grdViewSalvo.IsRowSelected(e.ControllerRow)
                Dim indRows() As Integer = grdViewSalvo.GetSelectedRows

                If selected = True Then
                    If indRows.Length > 10 Then
                        Me.grdViewSalvo.UnselectRow(e.ControllerRow)
                        MessageBox.Show("É permitido ativar somente 10 produto!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        grdViewSalvo.SelectRow(e.ControllerRow)
                    End If
                Else
                    Me.grdViewSalvo.UnselectRow(e.ControllerRow)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when a featured record is loaded. Checking the box is refused when
    ''' GetProdutosAtvivos already returns 10 or more rows; otherwise the product is switched on or
    ''' off and the grids reload.
    ''' </summary>
    Sub Desativar()
        Try

            If cadastro.Id > 0 Then
                If chkAtivo.Checked = True Then
                    ' Example: with 10 active rows, the message appears and the checkbox goes back
                    ' to unchecked.
                    If cadastro.GetProdutosAtvivos().Rows.Count >= 10 Then
                        MessageBox.Show("Permitido somente 10 produtos ativos, operação cancelada!", "GW", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        chkAtivo.Checked = False
                        Exit Sub
                    Else
                        cadastro.AtivarDesativarProduto(True)
                        CarregarGrids()
                    End If
                Else
                    cadastro.AtivarDesativarProduto(False)
                    CarregarGrids()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' More than 10 selected rows cancels the action. With 1 to 10 rows it asks for confirmation,
    ''' which defaults to No, and then resets the form through Novo.
    ''' </summary>
    Sub AtivarDesativar()
        Try
            Dim indRows() As Integer = Me.grdViewSalvo.GetSelectedRows

            If indRows.Length > 10 Then
                MessageBox.Show("Permitido somente 10 itens em destaque, operação cancelada!", "GW", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                Exit Sub
            End If

            If indRows.Length > 0 Then

                If MessageBox.Show("Deseja desativar o(s) produto(s) não selecionado(s)?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                    For i = 0 To indRows.Length - 1
                        Dim row As DataRow = Me.grdViewSalvo.GetDataRow(indRows(i))
                        cadastro.Id = row.Item("id")
                    Next

                    MessageBox.Show("Concluído com sucesso!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Novo()

                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' For the desativado column, both values get a new read-only RepositoryItemCheckEdit, so the
    ''' cell cannot be edited.
    ''' </summary>
    Sub AtivarEvent(ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
        Try
            If e.Column.FieldName = "desativado" Then
                Dim desativado As Integer = grdViewSalvo.GetRowCellValue(e.RowHandle, "desativado")
                If desativado = 1 Then
                    Dim tt As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
                    tt.ReadOnly = True
                    e.RepositoryItem = tt

                Else
                    Dim tt As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
                    tt.ReadOnly = True
                    e.RepositoryItem = tt
                End If
                Application.DoEvents()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Hide keeps the instance and its state. Shown is raised only the first time a form is
    ''' displayed, so showing this instance again does not rerun Novo.
    ''' </summary>
    Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The checks run in this order: type, title, description, duration, active limit, video media.
    ''' The first failure stops the rest. Any exception falls through to the Function's default
    ''' False, so Gravar does nothing.
    ''' </summary>
    Function Validar() As Boolean
        Try

            If String.IsNullOrEmpty(cboTipo.Text) Then
                MessageBox.Show("Necessário selecionar um tipo, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboTipo.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtxTitulo.Text) Then
                MessageBox.Show("Título não informado, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtxTitulo.Focus()
                Return False

            End If

            If String.IsNullOrEmpty(txtDescricao.Text) Then
                MessageBox.Show("Descrição não informado, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Non-numeric text throws here and ends in the Catch, which returns False.
            If Double.Parse(spDuracao.Text) <= 0 Then
                MessageBox.Show("Duração tem que ser maior de 0 segundos, operação cancelada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                spDuracao.Focus()
                Return False

            End If

            ' When 10 products are already active and this one is not one of them, the checkbox is
            ' cleared and the checks go on, so the item is saved as inactive instead of being rejected.
            If chkAtivo.Checked = True And cadastro.Ativo = 0 Then
                If cadastro.GetProdutosAtvivos().Rows.Count >= 10 Then
                    MessageBox.Show("Permitido somente 10 produtos ativos, produto será gravado desatidado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    chkAtivo.Checked = False
                End If
            End If

            ' A VIDEO item needs both a thumbnail image and a video. A saved VIDEO loaded through
            ' CarregarDadosProduto already has both set.
            If Not String.IsNullOrEmpty(cboTipo.Text) And cboTipo.Text = "VIDEO" Then
                If String.IsNullOrEmpty(Me.imgTemp) Then
                    MessageBox.Show("Imagem não selecionada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If String.IsNullOrEmpty(Me.videoTemp) Then
                    MessageBox.Show("Vídeo não selecionada!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, , True)
        End Try
    End Function

#Region "Eventos"

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs)
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub grdControlCardapio_Click(sender As Object, e As EventArgs) Handles grdControlCardapio.Click
        HabilitarSelecao()
    End Sub

    Private Sub pieImagem_DoubleClick(sender As Object, e As EventArgs) Handles pieImagem.DoubleClick
        AbriImg()
    End Sub

    Private Sub grdControlSalvo_Click(sender As Object, e As EventArgs) Handles grdControlSalvo.Click
        CarregarSalvos()
    End Sub

    Private Sub btnOrdenacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdenacao.ItemClick
        Ordenacao()
    End Sub

    Private Sub grdViewSalvo_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewSalvo.SelectionChanged
        VerificarProdutosAtivos(e)
    End Sub

    Private Sub btnAtivarDesativar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtivarDesativar.ItemClick
        AtivarDesativar()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs)
        DeletarProdutoDestaque()
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so these shortcuts reach the form while any editor has focus. Delete is
    ''' left to the title, description and duration editors while one of them has focus.
    ''' </summary>
    Private Sub frm_cardapio_digital_slide_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If

        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Keys.Delete AndAlso Not (txtxTitulo.ContainsFocus Or txtDescricao.ContainsFocus Or spDuracao.ContainsFocus) Then
            DeletarProdutoDestaque()
        End If

        If e.KeyCode = Keys.F3 Then
            Novo()
        End If

        If e.KeyCode = Keys.F8 Then
            AtivarDesativar()
        End If

        If e.KeyCode = Keys.F7 Then
            Ordenacao()
        End If
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        DeletarProdutoDestaque()
    End Sub

    ''' <summary>
    ''' Shown runs Novo once, so the form is built after its controls exist.
    ''' </summary>
    Private Sub frm_cardapio_digital_destaque_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Novo()
    End Sub

    Private Sub btnVideos_Click(sender As Object, e As EventArgs) Handles btnVideos.Click
        AbriImg(True)
    End Sub

    ''' <summary>
    ''' btnVideos is shown only while the type is VIDEO, because the video picker is reachable only
    ''' from that button.
    ''' </summary>
    Private Sub cboTipo_Properties_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedValueChanged
        Me.btnVideos.Visible = False
        If cboTipo.Text = "VIDEO" Then
            Me.btnVideos.Visible = True
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Arrow navigation reloads the editors in the same way as a click.
    ''' </summary>
    Private Sub grdControlCardapio_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCardapio.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            HabilitarSelecao()
        End If
    End Sub

    ''' <summary>
    ''' Arrow navigation in the saved grid reloads the editors in the same way as a click.
    ''' </summary>
    Private Sub grdControlSalvo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSalvo.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            CarregarSalvos()
        End If
    End Sub
#End Region

End Class
