' Shows the sales modules as tiles in a DevExpress tile view and turns the operator's choice into
' an opening configuration, then hands off to a fiscal-emitter check form. When the form is shown,
' the grid is bound to the enabled-modules table, and each tile is styled according to its module
' and its Habilitado flag. Enter, F9 or a click reads the focused row and maps its module name
' plus description to a ModuloCaixaSelecionado value, while F1 to F8 call AbreModulo directly,
' gated by licence flags and box configuration. AbreModulo writes the shared vendasFuncoes state,
' passes formularioChamada on, and hides this form. Exceptions are logged and swallowed, so the
' form stays open.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraEditors.TileItemContentAlignment
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Public Class frm_selecao_modulos
    ''' <summary>
    ''' Defaults to system start-up and is copied unchanged to the fiscal-emitter form in
    ''' AbreModulo, so a caller must set it before a module is opened for the next form to receive
    ''' the right value.
    ''' </summary>
    Public formularioChamada As OpcaoAberturaMenuEnum = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA

    Sub New()

        ' Esta chamada é necessária pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGrid()
        ' Runs after InitializeComponent and CriaGrid so it receives the fully built form with all
        ' its controls.
        Call configuracao.MelhoraPerfomance(Me)
    End Sub
    Sub CriaGrid()
        Try

        Catch ex As Exception
            ' Every method here logs the exception against the sales module instead of rethrowing,
            ' so a failure in one step does not close the form.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the Shown event, not the constructor, so it runs after the form has first been
    ''' displayed; system information is loaded before the grid is bound.
    ''' </summary>
    Sub NovoFormLoad()
        Try

            CarregaInformacaoSistema()

            CarregaDadosGrid()

            If formularioChamada = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA Then

            Else


            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub
    Sub CarregaInformacaoSistema()
        Try

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    Sub CarregaDadosGrid()
        Try

            ' Binding the table makes the tile view build its tiles and raise ItemCustomize for
            ' each one, which is where PintarBotoesModulos styles them; the table must supply the
            ' Módulos, Descricao and Habilitado columns that the selection and styling code read
            ' by name.
            grdControlModulos.DataSource = configuracao.CarregaModulosVendasHabilitados

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' When canceladoPeloOperador is True the operator must confirm before shutdown, and answering
    ''' No leaves everything unchanged; when False the system shuts down with no question asked.
    ''' </summary>
    Sub Fechar(ByVal canceladoPeloOperador As Boolean)
        Try
            If canceladoPeloOperador Then
                ' DefaultButton2 puts the focus on No, so pressing Enter on the question does not
                ' end the system.
                If MsgBox("Você deseja realmente finalizar o sistema?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                    funcoesLocais.FechaSistema()
                End If
            Else
                funcoesLocais.FechaSistema()
            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Converts one selection into two shared settings, the system module and whether the touch
    ''' screen is used; for example CARTAO_TECLADO gives Modulo = CARTAO and ETelaTouch = False, and
    ''' DELIVERY and BILHETEIRO are always set to keyboard.
    ''' </summary>
    Sub AbreModulo(ByVal moduloSelecionaGrid As TorvaBex.ModuloCaixaSelecionado)
        Try
            ' Stored before the Select, so even a value that falls to Case Else stays recorded
            ' here when the method exits.
            vendasFuncoes.Abertura.ModuloSelecaoListagem = moduloSelecionaGrid
            Select Case moduloSelecionaGrid
                Case ModuloCaixaSelecionado.MESA_TOUCH
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.MESA
                    vendasFuncoes.Abertura.ETelaTouch = True
                Case ModuloCaixaSelecionado.MESA_TECLADO
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.MESA
                    vendasFuncoes.Abertura.ETelaTouch = False
                Case ModuloCaixaSelecionado.CARTAO_TOUCH
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.CARTAO
                    vendasFuncoes.Abertura.ETelaTouch = True
                Case ModuloCaixaSelecionado.CARTAO_TECLADO
                    vendasFuncoes.Abertura.ETelaTouch = False
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.CARTAO
                Case ModuloCaixaSelecionado.BALCAO_TOUCH
                    vendasFuncoes.Abertura.ETelaTouch = True
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.BALCAO
                Case ModuloCaixaSelecionado.BALCAO_TECLADO
                    vendasFuncoes.Abertura.ETelaTouch = False
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.BALCAO
                Case ModuloCaixaSelecionado.DELIVERY
                    vendasFuncoes.Abertura.ETelaTouch = False
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.DELIVERY
                Case ModuloCaixaSelecionado.BILHETEIRO
                    vendasFuncoes.Abertura.ETelaTouch = False
                    vendasFuncoes.Abertura.Modulo = CytaRio.ModuloSistema.BILHETEIRO
                ' An unknown value shows an error and leaves before Modulo is copied and before
                ' the next form is created.
                Case Else
                    MsgBox("Módulo não homologado!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
            End Select

            ' Copying the chosen module into the launch data keeps both shared structures on the
            ' same module.
            vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo


            ' A new check form is created on each call and kept in form_checagem_emissor, then it
            ' receives the same opening mode this form was given.
            form_checagem_emissor = New frm_checagem_emissor_fiscal
            form_checagem_emissor.formularioChamada = formularioChamada
            form_checagem_emissor.Show()
            ' Hide rather than Close keeps this instance alive, along with its grid binding and
            ' formularioChamada.
            Me.Hide()


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub
    Sub SelecionaOpcaoGrid()
        Try

            ' An empty list is reported and nothing opens.
            If Not tlViewModulos.RowCount > 0 Then
                MsgBox("Nenhum módulo na lista operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If


            ' The focused row can still be Nothing, for example when no tile has focus, so it is
            ' checked separately below.
            Dim dr As DataRow = tlViewModulos.GetFocusedDataRow()

            If IsNothing(dr) Then
                MsgBox("Nenhum módulo na lista operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            ' The flag is compared as text, so a Boolean False cell becomes "False" and the call
            ' returns silently with no message.
            If dr("Habilitado").ToString = "False" Then Exit Sub
            With dr
                ' The key joins module name and description with no separator, e.g. "Cartão" +
                ' "Touch" gives "CartãoTouch" and opens CARTAO_TOUCH; any spelling, accent or case
                ' that differs from these literals falls to Case Else.
                Select Case dr("Módulos").ToString + dr("Descricao").ToString
                    Case "MesaTouch"
                        AbreModulo(ModuloCaixaSelecionado.MESA_TOUCH)
                    Case "MesaTeclado"
                        AbreModulo(ModuloCaixaSelecionado.MESA_TECLADO)
                    Case "CartãoTouch"
                        AbreModulo(ModuloCaixaSelecionado.CARTAO_TOUCH)
                    Case "CartãoTeclado"
                        AbreModulo(ModuloCaixaSelecionado.CARTAO_TECLADO)
                    Case "BalcãoTouch"
                        AbreModulo(ModuloCaixaSelecionado.BALCAO_TOUCH)
                    Case "BalcãoTeclado"
                        AbreModulo(ModuloCaixaSelecionado.BALCAO_TECLADO)
                    Case "DeliveryTeclado"
                        AbreModulo(ModuloCaixaSelecionado.DELIVERY)
                    Case "BilheteriaTeclado"
                        AbreModulo(ModuloCaixaSelecionado.BILHETEIRO)
                    Case Else
                        MsgBox("Módulo não homologado!", MsgBoxStyle.Critical, "Cydarel")
                End Select
            End With


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Default registrations are loaded before the menu is shown; ShowDialog blocks until the menu
    ''' closes, and the explicit Dispose is needed because a form shown modally is not disposed when
    ''' it closes.
    ''' </summary>
    Sub AbreMenuOperacoes()
        Try

            Dim frmMenuElevado = New frm_menu_elevado_touch
            funcoesLocais.CarregaCadastrosPadroes()
            frmMenuElevado.opcaoAberturaSistema = OpcaoAberturaMenuEnum.ABERTURA_SISTEMA
            frmMenuElevado.ShowDialog()
            frmMenuElevado.Dispose()


        Catch ex As Exception
            ' Logs through funcoesLocais, unlike the sales-module logger used by most other
            ' methods.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per tile, builds "module description" with a space, e.g. "Balcão Teclado", applies
    ''' shared text and image layout, then picks the colour and icon for that module; a disabled row
    ''' gets the gray 224,224,224 background, a disabled icon and Enabled = False.
    ''' </summary>
    Sub PintarBotoesModulos(e As TileViewItemCustomizeEventArgs)
        Try

            Const indiceColuna As Integer = 0
            Const indiceLinha As Integer = 1
            Dim linha As Integer = 0
            Dim informacaoEncontrada(-1, -1) As String
            Dim composicao As String = ""
            Dim habilitado As Boolean = False

            ' A two-by-two table holding each element's text and column index, the index converted
            ' to string; only the text in column 0 is used below.
            informacaoEncontrada = New String(,) {{e.Item.GetElementByName("Modulos").Text, e.Item.GetElementByName("Modulos").ColumnIndex},
                                                  {e.Item.GetElementByName("Descricao").Text, e.Item.GetElementByName("Descricao").ColumnIndex}}

            composicao = informacaoEncontrada(0, 0) + " " + informacaoEncontrada(1, 0)

            ' These defaults are set before the Select, so a combination with no matching Case
            ' still gets white text and the image layout.
            e.Item.AppearanceItem.Normal.ForeColor = Color.White
            ' Element 1 keeps its image at original size in the bottom-left corner, and element 3
            ' is placed in the bottom-right corner.
            e.Item.Elements(1).ImageScaleMode = TileItemImageScaleMode.NoScale
            e.Item.Elements(1).ImageAlignment = TileItemContentAlignment.BottomLeft

            e.Item.Elements(1).ImageLocation = New Point(-1, 0)

            e.Item.Elements(3).ImageScaleMode = TileItemImageScaleMode.NoScale
            e.Item.Elements(3).ImageAlignment = TileItemContentAlignment.BottomRight

            Select Case composicao
                Case "Mesa Touch"
                    e.Item.AppearanceItem.Normal.ForeColor = Color.White
                    ' The cell value is converted implicitly to Boolean, so the Habilitado column
                    ' must hold values that convert to True or False.
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        ' Each touch variant uses a lighter shade than its keyboard pair, e.g.
                        ' Mesa Touch 84,153,199 against Mesa Teclado 41,128,185.
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(84, 153, 199)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTouchMesa
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.MesaTouchDisabled
                    End If
                    ' Every matched case nudges the right-hand icon to (0, 2) after choosing it.
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)


                Case "Mesa Teclado"
                    e.Item.AppearanceItem.Normal.ForeColor = Color.White
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(41, 128, 185)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTecladoMesa
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.MesaTecladoDisable
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Cartão Touch"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(129, 194, 84)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTouchCartao
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.CartaoTouchDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Cartão Teclado"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(97, 179, 41)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTecladoCartao
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.CartaoTecladoDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Balcão Touch"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(69, 179, 157)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTouchBalcao
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.BalcaoTouchDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Balcão Teclado"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(22, 160, 133)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModulotecladoBalcao
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.BalcaoTecladoDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Delivery Teclado"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(251, 145, 80)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTecadoDelivery
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.DeliveryTecladoDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

                Case "Bilheteria Teclado"
                    If tlViewModulos.GetRowCellValue(e.RowHandle, "Habilitado") Then
                        e.Item.Enabled = True
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(52, 73, 94)
                        e.Item.Elements(3).Image = My.Resources.SelecaoModuloTecladoBilheteria
                    Else
                        e.Item.Enabled = False
                        e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(224, 224, 224)
                        e.Item.Elements(3).Image = My.Resources.BilheteiroDisabled
                    End If
                    e.Item.Elements(3).ImageLocation = New Point(0, 2)

            End Select


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Defers loading to Shown so the data is loaded after the first display.
    ''' </summary>
    Private Sub frm_selecao_modulos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' The checks are separate Ifs, but one event carries one key code, so at most one action runs;
    ''' Enter and F9 both select from the grid.
    ''' </summary>
    Private Sub frm_selecao_modulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SelecionaOpcaoGrid()
        ' And and Or do not short-circuit, so licenca.Cliente(0) and the box flags are read on
        ' every key press, not only on function keys, and the client list must hold at least one
        ' entry.
        If e.KeyCode = Keys.F1 And (licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento) And configuracao.Caixa.ModuloMesaTeclado Then AbreModulo(ModuloCaixaSelecionado.MESA_TECLADO)
        If e.KeyCode = Keys.F2 And (licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento) And configuracao.Caixa.ModuloMesaTouch Then AbreModulo(ModuloCaixaSelecionado.MESA_TOUCH)
        ' F3 opens the card module in keyboard mode only when the licence has Cartao or
        ' CartaoLancamento and the box enables ModuloCartaoTeclado; each odd key opens a keyboard
        ' mode and each even key the touch mode of the same module.
        If e.KeyCode = Keys.F3 And (licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento) And configuracao.Caixa.ModuloCartaoTeclado Then AbreModulo(ModuloCaixaSelecionado.CARTAO_TECLADO)
        If e.KeyCode = Keys.F4 And (licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento) And configuracao.Caixa.ModuloCartaoTouch Then AbreModulo(ModuloCaixaSelecionado.CARTAO_TOUCH)
        If e.KeyCode = Keys.F5 And licenca.Cliente(0).Modulos.Balcao And configuracao.Caixa.ModuloBalcaoTeclado Then AbreModulo(ModuloCaixaSelecionado.BALCAO_TECLADO)
        If e.KeyCode = Keys.F6 And licenca.Cliente(0).Modulos.Balcao And configuracao.Caixa.ModuloBalcaoTouch Then AbreModulo(ModuloCaixaSelecionado.BALCAO_TOUCH)
        If e.KeyCode = Keys.F7 And licenca.Cliente(0).Modulos.Delivery And configuracao.Caixa.ModuloDeliveryTeclado Then AbreModulo(ModuloCaixaSelecionado.DELIVERY)
        If e.KeyCode = Keys.F8 And licenca.Cliente(0).Modulos.Bilheteiro And configuracao.Caixa.ModuloBilheteiro Then AbreModulo(ModuloCaixaSelecionado.BILHETEIRO)
        If e.KeyCode = Keys.F9 Then SelecionaOpcaoGrid()
        ' Escape follows the same confirmed shutdown as the close button.
        If e.KeyCode = Keys.Escape Then Fechar(True)
        If e.KeyCode = Keys.F12 Then AbreMenuOperacoes()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar(True)
    End Sub

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        AbreMenuOperacoes()
    End Sub

    ''' <summary>
    ''' A tile click uses the same focused-row path as Enter and F9, including the Habilitado check.
    ''' </summary>
    Private Sub tlViewModulos_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tlViewModulos.ItemClick
        SelecionaOpcaoGrid()
    End Sub

    Private Sub tlViewModulos_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tlViewModulos.ItemCustomize
        PintarBotoesModulos(e)
    End Sub

    ''' <summary>
    ''' Shows a hand cursor only over an enabled tile; over a disabled tile the cursor is left
    ''' unchanged, and anywhere off a tile it returns to the default.
    ''' </summary>
    Private Sub tlViewModulos_MouseMove(sender As Object, e As MouseEventArgs) Handles tlViewModulos.MouseMove
        Dim _tile As DevExpress.XtraGrid.Views.Tile.TileView = TryCast(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Dim hit As TileViewHitInfo = _tile.CalcHitInfo(e.Location)

        ' The cursor is set on the grid control, because the tile view itself has no cursor
        ' property of its own.
        If hit.HitTest = TileControlHitTest.Item Then
            If hit.Item.Enabled Then grdControlModulos.Cursor = Cursors.Hand
        Else
            grdControlModulos.Cursor = Cursors.Default
        End If
    End Sub
End Class
