' Lets the operator split one account into several fiscal receipts, each with an optional CPF/CNPJ
' and an amount, and then emit them together. The caller sets valorContaDivisao before showing the
' form; on Shown, NovoFormLoad displays that total, loads the stored entries and clears the
' inputs. Gravar and Excluir change the stored entries and then reload the list, which recomputes
' the launched and pending labels that both validations read back. EmitirCupom runs only once the
' pending amount is zero; it then sets emissaoConcluida and the shared order number and hides the
' form so the caller can read them.
Imports TorvaBex
Imports GwFiscal
Imports DevExpress.XtraGrid.Views.Grid
Imports CytaRio

''' <summary>
''' Rotina para Divisão de Cupom Fiscal
''' </summary>
''' <remarks></remarks>
Public Class frm_divisao_cupom_fiscal

    ''' <summary>
    ''' Holds the split entries between calls; every save, list, delete and emission in this form
    ''' goes through this one instance.
    ''' </summary>
    Private vendasCupom As TorvaBex.Vendas
    ''' <summary>
    ''' Set to True only after a successful emission; Fechar hides the form instead of disposing it,
    ''' so the caller can read this flag afterwards.
    ''' </summary>
    Public emissaoConcluida As Boolean = False
    ''' <summary>
    ''' Total to be split, set by the caller before Shown fires; NovoFormLoad copies it into
    ''' lblValorConta, and the code reads the total from there.
    ''' </summary>
    Public valorContaDivisao As Decimal = 0
    Public mesaCartao As Long = 0

    ''' <summary>
    ''' Novo formulário
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        vendasCupom = New TorvaBex.Vendas

        ' Columns are built once here in the constructor, so CarregaListagem only has to swap the
        ' DataSource.
        CriaGrid()

    End Sub

    ''' <summary>
    ''' Cria Grid Listagem
    ''' </summary>
    ''' <remarks></remarks>
    Sub CriaGrid()
        Try

            ' The first column sets limparGrid, so the grid is reset before the two columns are
            ' added; the field names must match the "cpf" and "valor" columns returned by
            ' DivisaoCupomListagem.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.limparGrid = True, .grdControl = grdControlCupom, .grdView = grdViewCupom, .nomeCampoTabela = "cpf", .captionDaColuna = "Cpf/Cnpj",
                                                                   .tipoColuna = DevExpress.Utils.FormatType.None, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .exibirRodape = True, .larguraFixa = True,
                                                                   .exibirCampoAgrupamento = False, .habilitarProcuraColuna = True, .habilitarFiltroNaGrid = True, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            ' The value column shows a sum footer and uses currency format.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdControl = grdControlCupom, .grdView = grdViewCupom, .nomeCampoTabela = "valor", .captionDaColuna = "Valor",
                                                                   .tipoColuna = DevExpress.Utils.FormatType.Numeric, .criaCampoMemo = False,
                                                                   .habilitaSomaDaColuna = True, .habilitarProcuraColuna = True, .habilitarFiltroNaGrid = True,
                                                                   .formatacaoDoCampo = "{0:c2}", .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12, .alinhamento = DevExpress.Utils.HorzAlignment.Far}})

            grdViewCupom.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Novo formulário carregado
    ''' </summary>
    ''' <remarks></remarks>
    Sub NovoFormLoad()
        Try

            txtTitulo.lblTituloBrancoSuperior.Text = "  Divisão de Cupom Fiscal"
            ' Called with 0 before the first listing, so whatever that id selects is removed
            ' before entries are shown.
            vendasCupom.DivisaoCupomDeleta(0)

            ' Must run before CarregaListagem, which reads this label as the account total and
            ' falls back to 0 if the text is not numeric.
            lblValorConta.Text = utilitarios.FormataMoedaBrasil(Me.valorContaDivisao, True, 2)
            CarregaListagem()
            NovoLancamento()

            txtCpf.Select()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Novo Lançamento
    ''' </summary>
    ''' <remarks></remarks>
    Sub NovoLancamento()
        Try

            txtCpf.Text = ""
            txtValor.Text = ""

            txtCpf.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fechar tela
    ''' </summary>
    ''' <remarks></remarks>
    Sub Fechar()
        ' Hides rather than closes, so the instance and its public fields survive for the caller.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Gravar Operação
    ''' </summary>
    ''' <remarks></remarks>
    Sub Gravar()
        Try

            If Validacao() = False Then
                Exit Sub
            End If

            ' Takes the table number from the shared vendasFuncoes data, and passes the remaining
            ' amount computed as the account total minus the value typed in.
            vendasCupom.DivisaoCupomGravar(txtCpf.Text, CDec(txtValor.Text), vendasFuncoes.LancamentoDados.MesaCartao,
                                           CDec(lblValorConta.Text) - CDec(txtValor.Text))

            CarregaListagem()
            NovoLancamento()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega Listagem
    ''' </summary>
    ''' <remarks></remarks>
    Sub CarregaListagem()
        Try
            Dim dt As DataTable
            ' IIf evaluates both branches, but only the numeric check decides which is converted.
            Dim vlrConta As Decimal = CDec(IIf(IsNumeric(lblValorConta.Text), lblValorConta.Text, 0))
            Dim vlrPendente As Decimal = 0
            Dim vlrLancado As Decimal = 0

            dt = vendasCupom.DivisaoCupomListagem()

            ' Adds up every stored entry; an empty table leaves the launched total at 0.
            For i As Long = 0 To dt.Rows.Count - 1
                vlrLancado += CDec(dt.Rows(i)("valor"))
            Next

            lblValorLancado.Text = utilitarios.FormataMoedaBrasil(vlrLancado, True, 2)
            ' Pending is launched minus account, so it is negative while short. Example: account
            ' 100, entries 30 and 20 give launched 50 and pending -50; it reaches 0 only when the
            ' entries match the account.
            lblValorPendente.Text = utilitarios.FormataMoedaBrasil((vlrLancado - vlrConta), True, 2)

            grdControlCupom.DataSource = dt

            grdViewCupom.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Emitir cupom com a divisão do cupom lançado
    ''' </summary>
    ''' <remarks></remarks>
    Sub EmitirCupom()
        Try
            ' Blocks a second run, from F9 or the button, while an emission is already in
            ' progress.
            If Me.Enabled = False Then Exit Sub

            If Not ValidacaoEmissao() Then Exit Sub

            ' Disabling the form also makes the form's KeyDown handler ignore keys until the
            ' emission returns or fails.
            Me.Enabled = False

            Dim modulo As ModuloVenda
            ' Any other module leaves modulo at the enum's default value.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.DELIVERY
                    modulo = ModuloVenda.DELIVERY
                Case CytaRio.ModuloSistema.MESA
                    modulo = ModuloVenda.MESA
            End Select

            vendasCupom.DivisaoCupomEmissao(vendasFuncoes.LancamentoDados.NumeroPedido, vendasFuncoes.Abertura.CodigoOperadorAbertura,
                                            vendasFuncoes.Abertura.NomeOperadorAbertura, modulo)

            Me.Enabled = True

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

            emissaoConcluida = True
            ' Copies the order number from the splitting object back into the shared sale data, so
            ' later code sees it.
            vendasFuncoes.LancamentoDados.NumeroPedido = vendasCupom.LancamentoDados.NumeroPedido

            Fechar()

        Catch ex As Exception
            ' Re-enables the form so the operator can retry after a logged error.
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Excluir
    ''' </summary>
    ''' <remarks></remarks>
    Sub Excluir()
        Try
            If grdViewCupom.RowCount <= 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCupom.GetFocusedDataRow()

            If IsNothing(dr) Then Exit Sub

            ' The default button is No, so pressing Enter does not confirm the deletion.
            If MessageBox.Show("Confirma a exclusão?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            ' Deletes by the row's "id" column and then reloads, which also recomputes the pending
            ' amount.
            vendasCupom.DivisaoCupomDeleta(CLng(dr("id").ToString))

            CarregaListagem()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validação para emissão
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidacaoEmissao() As Boolean
        Try
            If Not IsNumeric(lblValorPendente.Text) Then
                MessageBox.Show("Valor pendente inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ValidacaoEmissao = False
                Exit Function
            End If
            ' Requires an exact match of zero; any amount short or over blocks emission. If an
            ' exception is caught, the function returns its default value, False.
            If CDec(lblValorPendente.Text) <> 0 Then
                MessageBox.Show("Pendente de lançamento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ValidacaoEmissao = False
                Exit Function
            End If

            ValidacaoEmissao = True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Function

    ''' <summary>
    ''' Validação para lançamento
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Validacao() As Boolean
        Try
            Dim vlrFaltaLan As Decimal = 0
            ' Removes the minus sign to get the absolute pending amount. Example: pending label
            ' -70 gives 70, the most a new entry may take.
            Dim vlrPendente As Decimal = CDec(Replace(IIf(IsNumeric(lblValorPendente.Text), lblValorPendente.Text, 0), "-", ""))

            If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                MessageBox.Show("Mesa/Cartão inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Validacao = False
                Exit Function
            End If

            If Not String.IsNullOrEmpty(txtCpf.Text) Then
                If utilitarios.ValidacaoCPFCNPJ(txtCpf.Text) = False Then
                    MessageBox.Show("Cpf/Cnpj inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCpf.Focus()
                    Validacao = False
                    Exit Function
                End If
            End If
            If Not IsNumeric(txtValor.Text) Then
                MessageBox.Show("Valor inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Validacao = False
                Exit Function
            End If

            If CDec(txtValor.Text) <= 0 Then
                MessageBox.Show("Valor inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Validacao = False
                Exit Function
            End If

            ' Example: account 100 with 30 already entered leaves 70, so 80 is rejected and 70 is
            ' accepted.
            If CDec(txtValor.Text) > vlrPendente Then
                MessageBox.Show("Valor superior ao valor pendente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Validacao = False
                Exit Function
            End If
            ' This compares against the full account, not the pending amount, so a single entry
            ' equal to the whole account gives 0 and is rejected. Example: account 100 with value
            ' 100 fails here even though pending allows 100.
            vlrFaltaLan = CDec(lblValorConta.Text) - CDec(txtValor.Text)
            If vlrFaltaLan <= 0 Then
                MessageBox.Show("Valor informado inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Validacao = False
                Exit Function
            End If

            Validacao = True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.VENDAS, True)
        End Try
    End Function

    Private Sub frm_divisao_cupom_fiscal_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_divisao_cupom_fiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled during an emission, F9 and Escape are ignored.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F9 Then
            EmitirCupom()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub
    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        Excluir()
    End Sub
    Private Sub btnEmitir_Click(sender As Object, e As EventArgs) Handles btnEmitir.Click
        EmitirCupom()
    End Sub
    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Fechar()
    End Sub

    Private Sub txtCpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpf.KeyPress
        ' Each typed character is replaced with the helper's result, so only what it allows
        ' reaches the CPF/CNPJ box.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' Gets the current text so the helper can judge the new character against what is already
        ' typed.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        ' Enter saves the entry straight from the value box, running the same validation as the
        ' save button.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

    Private Sub grdViewCupom_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdViewCupom.KeyDown
        ' Delete on the grid goes through the same confirmation as the delete button.
        If e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub


End Class
