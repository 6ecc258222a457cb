' A Windows form for blocking or unblocking a product, picked by numeric code, by text search or
' from a grid that lists the current blocked products. The constructor builds the grid columns
' once, and the Shown handler runs NovoFormLoad on first display. NovoFormLoad checks the license,
' resets the inputs, fills the action combo and loads the grid. A product lookup fills
' lblDescricao, and GravaProduto needs both a numeric code and a non-empty description before it
' applies the chosen action. Closing only hides the form, so its state stays in the instance.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports GwCadastro
Imports GwDllMonitorPedido
Imports GwLicenca

Public Class frm_produtos_bloqueia_desbloqueia
    ''' <summary>
    ''' Lives only for one lookup in ConsultaProduto and is set back to Nothing afterwards, on
    ''' success or on error.
    ''' </summary>
    Private cadastro As Operacoes
    Private licenca As New GwLicenca.Gw.Licenca
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Created lazily by whichever of GravaProduto or CarregaProdutoStatus runs first, then reused
    ''' for both the status change and the listing.
    ''' </summary>
    Private funcoesGerais As FuncoesApp.Funcoes

    Public Sub New()
        InitializeComponent()

        CriaGrid()
    End Sub

    Public Sub CriaGrid()
        Try
            ' The field names must match the columns of the table from
            ' CarregaListagemProdutosBloqueados, because SelecionaProduto reads rows by
            ' "codigo_produto", "descricao" and "status".
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Count, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "status", "Status", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "data_operacao", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            ' If license data cannot be loaded, the form hides itself and skips all other
            ' initialization.
            If Not licenca.ObterDadosLicenca() Then
                MsgBox("Não foi possível obter os dados da licença!", vbCritical, "Cydarel")
                Me.Fechar()
                Exit Sub
            End If

            Call Me.LimpaForm()

            cboStatus.Properties.Items.Clear()
            cboStatus.Properties.Items.Add("Bloquear")
            cboStatus.Properties.Items.Add("Desbloquear")
            ' Bloquear is the default action. SelecionaProduto switches it to Desbloquear only
            ' when the chosen row is "Bloqueado", and never switches it back.
            cboStatus.Text = "Bloquear"

            CarregaProdutoStatus()

            Me.txtCodigo.Select()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub LimpaForm()
        Try
            txtCodigo.Text = ""
            lblDescricao.Text = ""
            Me.txtCodigo.Focus()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empty text clears the form. Non-numeric text opens the search dialog seeded with that text;
    ''' a picked code replaces the text, and a cancel clears it. A numeric code is then looked up
    ''' locally for the store of the first license client.
    ''' </summary>
    Public Sub ConsultaProduto()
        Try
            If Not Me.txtCodigo.Text = "" Then
                If Not IsNumeric(txtCodigo.Text) Then
                    form_produtos_procura.codigoSelecionado = Nothing
                    form_produtos_procura.textoPesquisa = Me.txtCodigo.Text

                    form_produtos_procura.ShowDialog()

                    ' Compares against the default value of the code's type, so only a code above
                    ' that default counts as a selection.
                    If form_produtos_procura.codigoSelecionado > Nothing Then
                        txtCodigo.Text = form_produtos_procura.codigoSelecionado
                    Else
                        txtCodigo.Text = ""
                        Exit Sub
                    End If
                End If
            Else
                Call LimpaForm()
                Exit Sub
            End If

            If Not IsNumeric(txtCodigo.Text) Then Exit Sub
            cadastro = New Operacoes

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.Text

            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False) Then
                ' The label is filled only on a successful lookup and blanked otherwise, so an
                ' empty label means no valid product is loaded.
                lblDescricao.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
            Else
                lblDescricao.Text = ""
            End If

            cadastro = Nothing
        Catch ex As Exception
            cadastro = Nothing
            GravaErro(ex)
        End Try
    End Sub

    Public Sub GravaProduto()
        Try
            If Not IsNumeric(txtCodigo.Text) Then
                MsgBox("Necessário informar o produto!", vbCritical, "Cydarel")
                txtCodigo.Focus()
                Exit Sub
            End If

            ' lblDescricao doubles as the validation flag, since only a successful lookup or a
            ' grid selection fills it.
            If lblDescricao.Text = "" Then
                MsgBox("Necessário informar o produto!", vbCritical, "Cydarel")
                txtCodigo.Focus()
                Exit Sub
            End If

            ' Embeds the combo text in the question, e.g. "Você deseja realmente Bloquear ?", with
            ' the second button (No) as default.
            If MsgBox("Você deseja realmente " & cboStatus.Text & " ?", vbDefaultButton2 + vbYesNo, "Cydarel") = vbNo Then Exit Sub

            ' While disabled, the form KeyDown handler ignores keys so F5 cannot start a second
            ' save. Every exit path below re-enables the form.
            Me.Enabled = False

            Try

                If IsNothing(funcoesGerais) Then funcoesGerais = New FuncoesApp.Funcoes

                ' Only the exact text "Bloquear" maps to BLOQUEAR; any other combo text, including
                ' typed text, maps to DESBLOQUEAR.
                funcoesGerais.AlteraStatusProduto(IIf(cboStatus.Text = "Bloquear", StatusProduto.BLOQUEAR, StatusProduto.DESBLOQUEAR), txtCodigo.Text, lblDescricao.Text)

                Me.Enabled = True

                ' AlteraStatusProduto reports failure through the Ocorrencia string rather than an
                ' exception, and an empty string means success.
                If Not funcoesGerais.Ocorrencia = "" Then
                    Me.Enabled = True

                    MsgBox(funcoesGerais.Ocorrencia, vbCritical, "Cydarel")
                    txtCodigo.Focus()
                Else
                    MsgBox("Operação concluída com sucesso!", vbInformation, "Cydarel")
                End If

                ' The grid is reloaded and the inputs cleared after both success and a reported
                ' failure.
                CarregaProdutoStatus()
                LimpaForm()

            Catch ex As Exception
                ' Failures of the update itself are shown to the user directly, while the outer
                ' handler logs failures through GravaErro.
                Me.Enabled = True
                MsgBox(ex.Message, vbCritical, "Cydarel")
                txtCodigo.Focus()
                Exit Sub
            End Try

        Catch ex As Exception
            Me.Enabled = True
            GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaProdutoStatus()
        Try
            If IsNothing(funcoesGerais) Then funcoesGerais = New FuncoesApp.Funcoes

            ' Replaces the whole data source each call, then refits the column widths to the new
            ' rows.
            grdControlProdutos.DataSource = funcoesGerais.CarregaListagemProdutosBloqueados

            grdViewProdutos.BestFitColumns()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub SelecionaProduto()
        Try
            If grdViewProdutos.RowCount > 0 Then
                ' Can be Nothing when the focused row has no data row behind it, such as a group
                ' row.
                Dim row As DataRow = grdViewProdutos.GetFocusedDataRow

                If IsNothing(row) Then Exit Sub

                txtCodigo.Text = row("codigo_produto").ToString
                lblDescricao.Text = row("descricao").ToString
                If row("status").ToString = "Bloqueado" Then
                    cboStatus.Text = "Desbloquear"
                End If
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Public Sub AbreConsultaProduto()
        Try
            ' Creates a fresh search form each time, whereas ConsultaProduto reuses whatever
            ' instance form_produtos_procura already holds.
            form_produtos_procura = New frm_pesquisa_produtos
            form_produtos_procura.codigoSelecionado = Nothing

            form_produtos_procura.ShowDialog()

            If form_produtos_procura.codigoSelecionado > Nothing Then
                txtCodigo.Text = form_produtos_procura.codigoSelecionado
                ' The text is now numeric, so ConsultaProduto goes straight to the lookup that
                ' fills the description.
                Call ConsultaProduto()
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub frm_produtos_bloqueia_desbloqueia_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown is raised when the form is first displayed, which is when NovoFormLoad runs.
        If Me.Visible Then
            Call NovoFormLoad()
        End If
    End Sub

    Private Sub frm_produtos_bloqueia_desbloqueia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ignored while GravaProduto has the form disabled. F2 opens the search, F5 saves and
        ' Escape hides the form.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F2 Then
            Call AbreConsultaProduto()
        End If

        If e.KeyCode = Keys.F5 Then
            Call GravaProduto()
        End If

        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If
    End Sub

    Private Sub cboStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles cboStatus.KeyDown
        ' Enter in the action combo saves directly, with the same validation and confirmation as
        ' F5.
        If e.KeyCode = Keys.Enter Then
            Call GravaProduto()
        End If
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call GravaProduto()
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        Call SelecionaProduto()
    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        ' Re-reads the focused row after arrow navigation so the inputs follow the keyboard as
        ' well as clicks.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Call SelecionaProduto()
        End If
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Call Fechar()
    End Sub

    Private Sub txtCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyUp
        ' Runs on every key release. A partial numeric code is looked up at each keystroke, and
        ' the first non-digit opens the search dialog.
        Call ConsultaProduto()
    End Sub

    Private Sub btnConsulta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsulta.ItemClick
        Call AbreConsultaProduto()
    End Sub
End Class
