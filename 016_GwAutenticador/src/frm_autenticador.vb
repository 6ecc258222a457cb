' Windows Forms window that looks up a licence key, shows the company, branch, franchise and PC
' data the licence object returns, and authenticates a chosen PC. One shared GwLicenca object
' carries the state: a search sets its key and fills it, and each grid or label then reads its
' tables and properties. A search runs on load from licence data already stored on the machine, or
' from the key box via Enter, F5 or the Consultar button. Picking a PC row refreshes that PC's
' licence list, and authenticating it ends the program. When a Gwlicenca.gws file sits beside the
' executable, the form demands a matching master password once shown and exits otherwise.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Columns
Imports CytaRio
Public Class frm_autenticador

    'instanciado o objeto da classe de licença
    Dim Licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' The licence object declared above is the single state holder the methods read and write: the
    ''' key, the selected PC number and the tables behind the grids. utilitarios supplies the
    ''' grid-column and text-cleaning helpers; funcoes is used only to centre the footer buttons on
    ''' load.
    ''' </summary>
    Dim utilitarios As New Funcoes
    Dim funcoes As New cls_funcoes_locais

    ''' <summary>
    ''' Columns are built right after InitializeComponent, so the designer controls exist and the
    ''' grids are shaped before Load or any DataSource assignment.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CriaGrid()
    End Sub

    ''' <summary>
    ''' Defines the branch grid columns through cls_configuracao_grid objects and the franchise grid
    ''' columns through the positional CriaColunaGridGeral call. Field names such as idloja or
    ''' codigo_franqueado must match the fields of Licenca.DtFiliais and Licenca.Franquias bound
    ''' later, or those columns stay empty. Only the first branch column sets limparGrid True, so
    ''' the grid is cleared once and every later call appends; moving another column first would
    ''' wipe it. Likewise only the first franchise call passes True as its third argument.
    ''' </summary>
    Sub CriaGrid()
        ' The branch id column alone requests a footer with a Count summary, so the footer shows
        ' how many branches are listed.
        Try
            'Loja
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                              {.limparGrid = True,
                               .grdControl = grdControlFiliais,
                               .grdView = grdViewFiliais,
                               .captionDaColuna = "id Loja",
                               .nomeCampoTabela = "idloja",
                               .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                               .exibirCampoAgrupamento = False,
                               .exibirRodape = True,
                               .habilitarEdicaoDados = False,
                               .habilitarFiltroNaGrid = True,
                               .habilitarProcuraColuna = True,
                               .habilitaSomaDaColuna = True,
                               .larguraFixa = False,
                               .tipoCalculo = DevExpress.Data.SummaryItemType.Count
                               })

            'Fantasia
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                           {.limparGrid = False,
                            .grdControl = grdControlFiliais,
                            .grdView = grdViewFiliais,
                            .captionDaColuna = "Fantasia",
                            .nomeCampoTabela = "fantasia",
                            .tipoColuna = DevExpress.Utils.FormatType.None,
                            .habilitarEdicaoDados = False,
                            .habilitarProcuraColuna = True,
                            .habilitaSomaDaColuna = False})

            'Razao Social
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                           {.limparGrid = False,
                            .grdControl = grdControlFiliais,
                            .grdView = grdViewFiliais,
                            .captionDaColuna = "Razão Social",
                            .nomeCampoTabela = "razao",
                            .tipoColuna = DevExpress.Utils.FormatType.None,
                            .habilitarEdicaoDados = False,
                            .habilitarProcuraColuna = True,
                            .habilitaSomaDaColuna = False})

            'Razao Regime
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                           {.limparGrid = False,
                            .grdControl = grdControlFiliais,
                            .grdView = grdViewFiliais,
                            .captionDaColuna = "Regime",
                            .nomeCampoTabela = "regime",
                            .tipoColuna = DevExpress.Utils.FormatType.None,
                            .habilitarEdicaoDados = False,
                            .habilitarProcuraColuna = True,
                            .habilitaSomaDaColuna = False})

            'cnpj
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                          {.limparGrid = False,
                           .grdControl = grdControlFiliais,
                           .grdView = grdViewFiliais,
                           .captionDaColuna = "Cnpj",
                           .nomeCampoTabela = "cnpj",
                           .tipoColuna = DevExpress.Utils.FormatType.None,
                           .habilitarEdicaoDados = False,
                           .habilitarProcuraColuna = True,
                           .habilitaSomaDaColuna = False})
            'ie
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Ie",
                          .nomeCampoTabela = "ie",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'cep
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Cep",
                          .nomeCampoTabela = "cep",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'endereco
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Endereço",
                          .nomeCampoTabela = "endereco",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'numero
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Nº",
                          .nomeCampoTabela = "numero",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'bairro
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Bairro",
                          .nomeCampoTabela = "bairro",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'cidade
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Cidade",
                          .nomeCampoTabela = "cidade",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})

            'uf
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With
                         {.limparGrid = False,
                          .grdControl = grdControlFiliais,
                          .grdView = grdViewFiliais,
                          .captionDaColuna = "Uf",
                          .nomeCampoTabela = "uf",
                          .tipoColuna = DevExpress.Utils.FormatType.None,
                          .habilitarEdicaoDados = False,
                          .habilitarProcuraColuna = True,
                          .habilitaSomaDaColuna = False})



            'Id Franquia
            utilitarios.CriaColunaGridGeral(grdvFranquias,
                                            grdcFranquias,
                                            True,
                                            "codigo_franqueado",
                                            "Id Loja",
                                            DevExpress.Utils.FormatType.Numeric,
                                            False, True, "", True, True, True, False, "", True, 0R,
                                            False, True, False, True, True, True, False, False, False, False,
                                            True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                            DevExpress.Data.SummaryItemType.Count,
                                            False, True, 0, False)
            'Fantasia Franquia
            utilitarios.CriaColunaGridGeral(grdvFranquias,
                                            grdcFranquias,
                                            False,
                                            "fantasia_franqueado",
                                            "Fantasia",
                                            DevExpress.Utils.FormatType.None,
                                            False, True, "", False, True, True, False, "", True, 0R,
                                            True, False, False, False, True, True, False, False, False, False,
                                            True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                            DevExpress.Data.SummaryItemType.Sum,
                                            False, True, 0, False)


            'Razão Social
            utilitarios.CriaColunaGridGeral(grdvFranquias,
                                            grdcFranquias,
                                            False,
                                            "razao_franqueado",
                                            "Razão",
                                            DevExpress.Utils.FormatType.None,
                                            False, True, "", False, True, True, False, "", True, 0R,
                                            True, False, False, False, True, True, False, False, False, False,
                                            True, True, True, True,
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                            DevExpress.Data.SummaryItemType.Sum,
                                            False, True, 0, False)


            ' Only the branch view is fitted here, before any data exists; CarregaFiliais and
            ' CarregaFranquias fit their views again once data is bound.
            grdViewFiliais.BestFitColumns()


        Catch ex As Exception
            ' A failure while building columns is shown in a dialog and the constructor carries
            ' on, leaving the grids with whatever columns were created before the error.
            GravaErro(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the licence data stored on the machine and shows, in turn, the first client's software
    ''' expiry date, a freshly generated master password and the tax regime. Cliente(0) needs at
    ''' least one client entry; an empty list raises an exception that lands in the catch and is
    ''' shown as a critical message.
    ''' </summary>
    Sub ObterDados()
        Try
            Licenca.ObterDadosLicenca()
            MsgBox(Licenca.Cliente(0).Datas.VencimentoSoftware)
            Licenca.GerarSenhaMaster()
            MsgBox(Licenca.SenhaMaster)
            MessageBox.Show(Licenca.Cliente(0).DadosFiscais.RegimeEmpresa.ToString(), "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the licence object's validation with True and then shows the first client's regime; an
    ''' exception from the validation skips the regime dialog and its message is shown instead.
    ''' </summary>
    Sub ValidarLicenca()

        Try
            Licenca.ValidacaoLicenca(True)
            MessageBox.Show(Licenca.Cliente(0).DadosFiscais.RegimeEmpresa.ToString(), "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub


    ''' <summary>
    ''' Loads the stored licence data, then calls AlteraDadosEmpresa with 2. When that returns True,
    ''' the first client's IdLoja is shown and the same call is made once more, with a second
    ''' message only if it again returns True. A False first result shows an error instead.
    ''' </summary>
    Sub AlteraLoja()

        Try

            Licenca.ObterDadosLicenca()

            If Licenca.AlteraDadosEmpresa(2) = True Then
                MsgBox("Operação concluída com sucesso!" & vbNewLine & Licenca.Cliente(0).DadosFiscais.IdLoja, MsgBoxStyle.Information, "Gw")

                If Licenca.AlteraDadosEmpresa(2) = True Then MsgBox("Operação concluída com sucesso!" & vbNewLine & Licenca.Cliente(0).DadosFiscais.IdLoja, MsgBoxStyle.Information, "Gw")
            Else
                MsgBox("Erro na alteração", MsgBoxStyle.Critical, "Gw")
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Runs from Load: it opens the licence tab, centres the footer buttons, reloads any
    ''' authentication already stored on this machine and leaves focus on the search button.
    ''' </summary>
    Sub NovoFormLoad()

        Try

            tabControler.SelectedTabPage = tabLicenca
            funcoes.CentralizaBotoesMenuNovo(Me, lcRodape, espacoEscquerdo)
            CarregaPcJaAutenticado()
            btnConsultar.Select()
        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub


    ''' <summary>
    ''' When ObterDadosLicenca returns True, the saved key is put in the box and a normal search
    ''' runs. A failure here is swallowed, leaving the form open without prefilled data.
    ''' </summary>
    Sub CarregaPcJaAutenticado()
        Try
            If Licenca.ObterDadosLicenca = True Then
                txtChave.Text = Licenca.Cliente(0).DadosFiscais.CodigoLicencaLetras
                ConsultaChaveSistema()
                ' The PC number and date are appended only after the search, because
                ' PreencheDadosDaEmpresa replaces lblDadosEmpresa.Text. The <b> tags render
                ' because that method turns on AllowHtmlString.
                lblDadosEmpresa.Text += vbNewLine + vbNewLine + "<b>Pc: </b>" & Licenca.Cliente(0).DadosFiscais.NumeroCaixa & " <b>Data:</b> " & Licenca.Cliente(0).Datas.DataOperacao
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With realizarPergunta True, the default, the user must confirm, and answering No returns
    ''' with the form still open. The End statement then stops the whole process at once, without a
    ''' normal form close, so no code after a call to this method runs.
    ''' </summary>
    Sub FinalizarSistema(Optional realizarPergunta As Boolean = True)

        Try
            If realizarPergunta = True Then
                If MessageBox.Show("Deseja realmente finalizar o autenticador?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Return

            End If

            End

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Only displays the exception message in an error dialog; nothing is written anywhere. If
    ''' showing the first message fails, the inner catch shows the second exception's message.
    ''' </summary>
    Sub GravaErro(errorSistema As Exception)

        Try
            MessageBox.Show(errorSistema.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub



    Sub ConsultaChaveSistema()
        Try

            ' The Replace strips the prompt text the box may show, so it is never sent as part of
            ' a key. The outer Trim and UCase make surrounding spaces and letter case in the typed
            ' key irrelevant.
            Dim chave As String = UCase(Trim(utilitarios.RemoveAcentuacao(Replace(txtChave.Text, "Informe aqui a Chave da Licença", ""), False, True, 0L, False, False, False, False, False)))
            If Trim(chave) = "" Then
                MessageBox.Show("Necessário informar a chave da Licença!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtChave.Focus()
                Return
            End If

            ' The form is disabled during the blocking licence call, which also makes the form's
            ' KeyDown handler ignore F5, F9 and Esc. DoEvents lets the new title paint before the
            ' call runs on the UI thread.
            Me.Enabled = False
            lblTitulo.Text = "   Realizando a Pesquisa aguarde..."
            Application.DoEvents()
            ' The key is stored on the licence object and passed to GetLicenca, and the loaders
            ' below read what that object then holds. CarregaLicencaPc comes after CarregaPcs
            ' because it picks the PC from the focused row of tvPcs.
            Licenca.ChaveLicenca = chave
            Licenca.GetLicenca(chave)
            CarregaPcs()
            PreencheDadosDaEmpresa()
            CarregaLicencaPc()
            CarregaFiliais()
            CarregaFranquias()
            lblTitulo.Text = "   Autenticador"
            Me.Enabled = True
        Catch ex As Exception
            ' The catch restores the form and title before reporting; otherwise a failed search
            ' would leave the whole window disabled.
            Me.Enabled = True
            lblTitulo.Text = "   Autenticador"
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the licence object's franchise list, fits the columns to the new data and puts the
    ''' view's row count in the group caption; three rows give "Franquias (3)".
    ''' </summary>
    Sub CarregaFranquias()
        Try
            grdcFranquias.DataSource = Licenca.Franquias
            grdvFranquias.BestFitColumns()
            LcgFranquias.Text = "Franquias (" & grdvFranquias.RowCount & ")"
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the branch table: DtFiliais feeds the grid, and the tab caption shows the
    ''' view's RowCount taken right after binding.
    ''' </summary>
    Sub CarregaFiliais()
        Try
            grdControlFiliais.DataSource = Licenca.DtFiliais
            grdViewFiliais.BestFitColumns()
            tabFilial.Text = "Filiais (" & grdViewFiliais.RowCount & ")"
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the company text only when DtDadosLicenca has rows; with zero rows the label keeps
    ''' its previous text. The label is set to render HTML, wrap and grow vertically, so the block
    ''' from FormataDadosEmpresa(False) can span several lines.
    ''' </summary>
    Sub PreencheDadosDaEmpresa()
        Try
            If Licenca.DtDadosLicenca.Rows.Count > 0 Then
                'carrega os dados da empresa a licenca
                lblDadosEmpresa.AllowHtmlString = True
                lblDadosEmpresa.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                lblDadosEmpresa.Appearance.Options.UseTextOptions = True
                lblDadosEmpresa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
                lblDadosEmpresa.Text = Licenca.FormataDadosEmpresa(False)
            End If

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the licence grid first, so an empty view or a missing focused row shows nothing
    ''' rather than the previous PC's list. The pc value goes through CInt, so a non-numeric value
    ''' raises an exception that GravaErro reports. NumeroPc is set right before the listing call,
    ''' which takes no PC argument.
    ''' </summary>
    Sub CarregaLicencaPc()
        Try

            grdControlLicenca.DataSource = Nothing
            If tvPcs.RowCount <= 0 Then Return
            Dim drc As DataRow = tvPcs.GetFocusedDataRow()
            If IsNothing(drc) Then Return
            Licenca.NumeroPc = CInt(drc("pc").ToString)

            grdControlLicenca.DataSource = Licenca.CarregaListagemLicencaPorPc()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the PCs grid to the listing the licence object returns; it runs on every search.
    ''' </summary>
    Sub CarregaPcs()
        Try

            grdControlPcs.DataSource = Licenca.CarregaListagemPcs()

        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Needs a focused PC row and a Yes on the confirmation. It passes txtChave.Text as typed, not
    ''' the cleaned key ConsultaChaveSistema built, together with the row's pc value as text. On
    ''' success it ends the program without asking; on failure the catch re-enables the form and
    ''' restores the title.
    ''' </summary>
    Sub AutententicarPc()
        Try
            If tvPcs.RowCount <= 0 Then Return
            Dim drc As DataRow = tvPcs.GetFocusedDataRow()
            If IsNothing(drc) Then Return
            If MessageBox.Show("Você confirma a autenticação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Return
            Me.Enabled = False
            lblTitulo.Text = "  Realizando autenticação aguarde..."
            Application.DoEvents()
            Licenca.SetAutenticacao(txtChave.Text, drc("pc").ToString)
            Me.Enabled = True
            lblTitulo.Text = "  Autenticador"
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FinalizarSistema(False)


        Catch ex As Exception
            lblTitulo.Text = "  Autenticador"
            Me.Enabled = True
            GravaErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enforced only when Gwlicenca.gws exists in the executable's folder; without that file the
    ''' method does nothing. The master password is regenerated on the licence object before
    ''' comparing, and the typed value is trimmed, so " x " matches a master password "x". A blank
    ''' entry (cancelling the InputBox also yields an empty string), a mismatch or any exception all
    ''' end the program.
    ''' </summary>
    Sub ValidaSenhaMaster()
        Try

            If System.IO.File.Exists(Application.StartupPath + "\Gwlicenca.gws") = True Then
                Dim senha_master As String = InputBox("Informe a senha master!", "Gw")
                Licenca.GerarSenhaMaster()
                If Trim(senha_master) = "" Then
                    MessageBox.Show("Senha master inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Enabled = True
                    FinalizarSistema(False)
                    Return
                ElseIf Trim(senha_master) <> Licenca.SenhaMaster Then
                    MessageBox.Show("Senha master inválida!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Enabled = True
                    FinalizarSistema(False)
                    Return
                End If
            End If


        Catch ex As Exception
            GravaErro(ex)
            FinalizarSistema(False)

        End Try
    End Sub

    Private Sub frm_autenticador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Reacts only while the form is enabled, so keys pressed during a search or authentication are
    ''' ignored. F5 searches, F9 authenticates the focused PC and Esc exits after confirmation.
    ''' </summary>
    Private Sub frm_autenticador_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Return
        If e.KeyCode = Keys.F5 Then

            ConsultaChaveSistema()
        End If
        If e.KeyCode = Keys.F9 Then

            AutententicarPc()
        End If

        If e.KeyCode = Keys.Escape Then
            FinalizarSistema(True)
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FinalizarSistema()
    End Sub

    ''' <summary>
    ''' Swaps the key panel's background to mark focus; LostFocus restores the normal image.
    ''' </summary>
    Private Sub txtChave_GotFocus(sender As Object, e As EventArgs) Handles txtChave.GotFocus
        pcPesquisa.BackgroundImage = My.Resources.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtChave_LostFocus(sender As Object, e As EventArgs) Handles txtChave.LostFocus
        pcPesquisa.BackgroundImage = My.Resources.Resources.fundoTextBase202
    End Sub

    ''' <summary>
    ''' Enter in the key box starts the same search as F5 or the Consultar button.
    ''' </summary>
    Private Sub txtChave_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChave.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaChaveSistema()
        End If
    End Sub

    ''' <summary>
    ''' Double-click and Enter on the PC view both go through the confirmation in AutententicarPc.
    ''' </summary>
    Private Sub tvPcs_DoubleClick(sender As Object, e As EventArgs) Handles tvPcs.DoubleClick
        AutententicarPc()
    End Sub

    Private Sub tvPcs_KeyDown(sender As Object, e As KeyEventArgs) Handles tvPcs.KeyDown
        If e.KeyCode = Keys.Enter Then
            AutententicarPc()
        End If
    End Sub

    Private Sub tvPcs_Click(sender As Object, e As EventArgs) Handles tvPcs.Click
        CarregaLicencaPc()
    End Sub

    ''' <summary>
    ''' Up and Down are handled on key release, after the view has moved the focus, so
    ''' CarregaLicencaPc reads the newly focused row.
    ''' </summary>
    Private Sub tvPcs_KeyUp(sender As Object, e As KeyEventArgs) Handles tvPcs.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaLicencaPc()
        End If
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        ConsultaChaveSistema()
    End Sub

    Private Sub btnAutenticar_Click(sender As Object, e As EventArgs) Handles btnAutenticar.Click
        AutententicarPc()
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so the stored-authentication lookup in NovoFormLoad has already run
    ''' when the master password is requested.
    ''' </summary>
    Private Sub frm_autenticador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ValidaSenhaMaster()
    End Sub
End Class
