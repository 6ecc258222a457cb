' Maintains numbered ranges (start and end) for the "MESA" and "CARTAO" modules in a grid-backed
' form. The constructor builds the grid columns once, and every Shown event reruns NovoFormLoad,
' which clears the inputs, refills the module combo from the licence and reloads the listing.
' GravaMapa validates both numbers and stores the chosen module in the shared
' vendasFuncoes.LancamentoDados.Modulo just before MesaMapaGravar, which receives only the two
' numbers. ExcluiMapa deletes the focused row by its hidden id. Both then clear the inputs and
' reload the grid, and Fechar only hides the form, so the same instance is shown again later.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports GwDllImpressor
Imports TorvaBex

Public Class frm_configuracao_mapa_mesa_cartao
    Public Sub New()
        InitializeComponent()
        ' Columns are created here, once per instance, so Shown only has to rebind data through
        ' CarregaListagemMapa.
        CriaGrid()
    End Sub

#Region "Utilitarios"
    Public Sub CriaGrid()
        Try
            ' Only this first column passes limparGrid = True; the following calls pass False.
            ' Each nomeCampoTabela is the field the column binds to in the DataSource assigned by
            ' CarregaListagemMapa.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Módulo", .nomeCampoTabela = "modulo", .tipoColuna = DevExpress.Utils.FormatType.None, .limparGrid = True, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .habilitarFiltroNaGrid = True, .larguraFixa = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Inicio", .nomeCampoTabela = "inicio", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .limparGrid = False, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Final", .nomeCampoTabela = "final", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .limparGrid = False, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Operador", .nomeCampoTabela = "nome_operador", .tipoColuna = DevExpress.Utils.FormatType.None, .limparGrid = False, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Data", .nomeCampoTabela = "datahora", .tipoColuna = DevExpress.Utils.FormatType.Custom, .limparGrid = False, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False})
            ' Hidden column, but ExcluiMapa still reads "id" from the focused DataRow to know
            ' which range to delete.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid() With {.grdControl = grdControlMesas, .grdView = grdViewMesas, .captionDaColuna = "Id", .nomeCampoTabela = "id", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .limparGrid = False, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False, .colunaVisivel = False})
            grdViewMesas.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Configurar Salão"
            CarregaTeclado()
            ' Inputs are cleared before the combo and grid are filled, and gwTxtInicio gets the
            ' final focus after the button layout.
            NovoLancamento()
            CarregaModulos()
            CarregaListagemMapa()
            funcoesLocais.CentralizaBotoesMenuNovo(Me, Me.lcBaseRodape, espacoEsquerdo)
            ' HideTextEditor stops typing in the combo, so its text is either empty or one of the
            ' items CarregaModulos added.
            DirectCast(Me.gwCboModulo.cbo.Properties, RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            gwTxtInicio.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub CarregaModulos()
        Try
            gwCboModulo.cbo.Properties.Items.Clear()
            ' When both licences are present, "MESA" is added second and its Text assignment wins,
            ' so MESA becomes the default. With neither licence, the combo stays empty and
            ' GravaMapa falls to its Case Else.
            If (licenca.Cliente(0).Modulos.Cartao Or licenca.Cliente(0).Modulos.CartaoLancamento) Then
                gwCboModulo.cbo.Properties.Items.Add("CARTAO")
                Me.gwCboModulo.cbo.Text = "CARTAO"
            End If
            If (licenca.Cliente(0).Modulos.Mesa Or licenca.Cliente(0).Modulos.MesaLancamento) Then
                gwCboModulo.cbo.Properties.Items.Add("MESA")
                Me.gwCboModulo.cbo.Text = "MESA"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaTeclado()
        Try
            ' The touch keyboard starts targeting MAPA_INICIO, and the GotFocus handlers below
            ' switch it between the two fields.
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.MAPA_INICIO, True)
            If (vendasFuncoes.Abertura.ETelaTouch) Then

            Else

            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaListagemMapa()
        Try
            ' The whole DataSource is replaced on each call, so the grid always reflects the
            ' latest saved state after a save or delete.
            grdControlMesas.DataSource = vendasFuncoes.MesaMapaCarregaListagem()
            grdViewMesas.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoLancamento()
        Try
            gwTxtInicio.txt.Text = ""
            gwTxtFinal.txt.Text = ""
            gwTxtInicio.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravaMapa()
        Try

            ' IsNumeric is checked before each CInt so empty text shows a message instead of
            ' throwing. A number too large for Integer still passes IsNumeric, and the CInt
            ' overflow lands in the Catch.
            If Not (IsNumeric(gwTxtInicio.txt.Text)) Then MessageBox.Show("Inicio inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error) : gwTxtInicio.Focus() : Exit Sub
            If (CInt(gwTxtInicio.txt.Text) <= 0) Then MessageBox.Show("Inicio inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error) : gwTxtInicio.Focus() : Exit Sub

            If Not (IsNumeric(gwTxtFinal.txt.Text)) Then MessageBox.Show("Final inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error) : gwTxtFinal.Focus() : Exit Sub
            If (CInt(gwTxtFinal.txt.Text) <= 0) Then MessageBox.Show("Final inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error) : gwTxtFinal.Focus() : Exit Sub
            ' Equal values pass, so 10 and 10 saves a one-number range, while 12 and 10 is
            ' rejected with focus sent back to the start field.
            If (CInt(gwTxtInicio.txt.Text) > CInt(gwTxtFinal.txt.Text)) Then MessageBox.Show("Inicio superior ao final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error) : gwTxtInicio.Focus() : Exit Sub

            ' Any text other than the two known items, including an empty combo, is saved as Mesa.
            Select Case gwCboModulo.cbo.Text
                Case "MESA"
                    vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Mesa
                Case "CARTAO"
                    vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Cartao
                Case Else
                    vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Mesa
            End Select

            ' The text boxes are converted again here, and their values are the same ones
            ' validated above.
            vendasFuncoes.MesaMapaGravar(CInt(gwTxtInicio.txt.Text), CInt(gwTxtFinal.txt.Text))
            NovoLancamento()
            CarregaListagemMapa()
            MessageBox.Show("Gravação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            gwTxtInicio.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ExcluiMapa()
        Try
            ' An empty grid or no focused data row ends silently without asking for confirmation.
            If (grdViewMesas.RowCount <= 0) Then Exit Sub

            Dim linha As DataRow = grdViewMesas.GetFocusedDataRow

            If (IsNothing(linha)) Then Exit Sub

            ' No is the default button, so pressing Enter on the prompt cancels the delete.
            If (MessageBox.Show("Você deseja realmente excluir este mapa?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No) Then Exit Sub

            ' While disabled, the form's KeyDown handler ignores F-keys, so a second save or
            ' delete cannot start mid-delete. The Catch re-enables the form if the delete throws.
            Me.Enabled = False

            ' The id goes through ToString before CInt, so a null or non-numeric id throws and is
            ' handled by the Catch.
            vendasFuncoes.MesaMapaExclui(CInt(linha.Item("id").ToString))

            Me.Enabled = True

            NovoLancamento()
            CarregaListagemMapa()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_configuracao_mapa_mesa_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' NovoFormLoad runs on every show, not just the first, so each reopening starts with a
        ' fresh form and a reloaded list.
        If (Me.Visible) Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_configuracao_mapa_mesa_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while ExcluiMapa has the form disabled.
        If (Me.Enabled = False) Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovoLancamento()
        If e.KeyCode = Keys.F5 Then GravaMapa()
        If e.KeyCode = Keys.F8 Then ExcluiMapa()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub grdControlMesas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlMesas.KeyDown
        ' Delete in the grid goes through the same confirmation as F8 and the delete button.
        If e.KeyCode = Keys.Delete Then ExcluiMapa()
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoLancamento()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravaMapa()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ExcluiMapa()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub gwTxtInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtInicio.KeyPress
        ' The character returned by SomenteNumeros replaces the typed one, limiting what reaches
        ' the start field.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtFinal.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtFinal.KeyDown
        ' Enter in the final field saves directly, so the usual entry flow is start, final, Enter.
        If e.KeyCode = Keys.Enter Then GravaMapa()
    End Sub

    Private Sub gwTxtInicio_GotFocus(sender As Object, e As EventArgs) Handles gwTxtInicio.GotFocus
        ' These two handlers tell the shared touch keyboard which field is receiving input.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MAPA_INICIO
    End Sub

    Private Sub gwTxtFinal_GotFocus(sender As Object, e As EventArgs) Handles gwTxtFinal.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.MAPA_FINAL
    End Sub
#End Region

End Class
