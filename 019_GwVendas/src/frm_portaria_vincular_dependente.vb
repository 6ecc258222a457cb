' Links extra cards (comandas) as dependents of one master card at the gate, lists them in a grid,
' and unlinks the ones selected. The constructor keeps the master record and builds the grid. Load
' creates VendasFuncoes and fills the name suggestions, and NovoForm resets the inputs and reloads
' the grid. Gravar validates the input and registers the new card. It then asks for a fresh
' grouping number, ungroups the master and every dependent, and regroups all of them onto that
' number. Gravar, CarregaGrid and Desvincular all call VendasFuncoes, so they depend on Load
' having run first.
Imports DevExpress.Utils

Public Class frm_portaria_vincular_dependente
    ''' <summary>
    ''' Created once in NovoFormLoad and then reused for every save, reload and unlink this instance
    ''' performs. Before Load it is Nothing, and any call through it fails inside the callers' Try
    ''' blocks.
    ''' </summary>
    Private VendasFuncoes As TorvaBex.Vendas
    ''' <summary>
    ''' The master record given at construction is never reassigned, so one form instance serves one
    ''' master. Its numero_cartao, codigo_cliente and mesa_vinculacao feed every lookup and the
    ''' dependent record built in Gravar.
    ''' </summary>
    Private ComandaMaster As GwOffice.Models.gw_portaria_cadastro

    Public Sub New(ComandaMaster As GwOffice.Models.gw_portaria_cadastro)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.ComandaMaster = ComandaMaster
        ' Names are typed in upper case, and Gravar also strips accents and trims before it uses
        ' the name for the dependent lookup.
        gwTxtObservacao.cbo.Properties.CharacterCasing = CharacterCasing.Upper
        gwTxtCartao.txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far
        CriarGrid()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' Builds the five grid columns. Only the first call passes limparGrid True, so the Cartão
    ''' column must stay first or the earlier columns would be cleared. The numero_cartao field name
    ''' is read back by Gravar's loops through GetRowCellValue. Email is created but hidden by
    ''' colunaVisivel False.
    ''' </summary>
    Private Sub CriarGrid()
        Try
            'Cartão
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                     .grdControl = grdControlDependentes,
                                     .grdView = grdViewDependentes,
                                     .captionDaColuna = "Cartão",
                                     .nomeCampoTabela = "numero_cartao",
                                     .limparGrid = True,
                                     .exibirCampoAgrupamento = False,
                                     .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.True,
                                     .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                         .tamanhoFonte = 14
                                         }
                                     })


            'Mesa
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                     .grdControl = grdControlDependentes,
                                     .grdView = grdViewDependentes,
                                     .captionDaColuna = "Mesa",
                                     .nomeCampoTabela = "mesa_vinculacao",
                                     .limparGrid = False,
                                     .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                         .tamanhoFonte = 14
                                         }
                                     })

            'Nome
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                     .grdControl = grdControlDependentes,
                                     .grdView = grdViewDependentes,
                                     .captionDaColuna = "Nome",
                                     .nomeCampoTabela = "nome_completo",
                                     .limparGrid = False,
                                      .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                         .tamanhoFonte = 14,
                                         .alinhamento = HorzAlignment.Near
                                         }
                                     })

            'Data de Aniversário
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                     .grdControl = grdControlDependentes,
                                     .grdView = grdViewDependentes,
                                     .captionDaColuna = "Data Aniversário",
                                     .nomeCampoTabela = "data_aniversario",
                                     .limparGrid = False,
                                      .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                         .tamanhoFonte = 14,
                                         .alinhamento = HorzAlignment.Near
                                         }
                                     })

            'Email
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                            .grdControl = grdControlDependentes,
                            .grdView = grdViewDependentes,
                            .captionDaColuna = "Email",
                            .nomeCampoTabela = "email",
                            .colunaVisivel = False,
                            .limparGrid = False,
                             .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {
                                         .tamanhoFonte = 14,
                                         .alinhamento = HorzAlignment.Near
                                         }
                                     })

            ' Checkbox row selection is what Desvincular reads through GetSelectedRows. Without
            ' it, only the focused row could be unlinked.
            grdViewDependentes.OptionsSelection.MultiSelect = True
            grdViewDependentes.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            ' gwTxtObservacao_KeyDown has no Handles clause, so it is wired here to the inner
            ' combo. That makes Enter in the name field move to the birthday picker.
            AddHandler gwTxtObservacao.cbo.KeyDown, AddressOf gwTxtObservacao_KeyDown
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The form is only hidden, never disposed here, so the instance and its VendasFuncoes stay
    ''' available for the next display.
    ''' </summary>
    Private Sub Fechar()
        Try
            If Me.Visible = True Then Me.Hide()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub NovoFormLoad()
        Try
            If IsNothing(VendasFuncoes) = True Then VendasFuncoes = New TorvaBex.Vendas
            CarregaVinculadosCadastrados()
            NovoForm()
            gwTxtCartao.Select()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the clients already linked to the master's client in the current store and offers
    ''' their names as suggestions. It is only called from NovoFormLoad, so names saved later are
    ''' not added until the form loads again.
    ''' </summary>
    Sub CarregaVinculadosCadastrados()
        Try
            Dim Dependentes = cadastro.Cliente.GetVinculados(licenca.Cliente(0).DadosFiscais.IdLoja, ComandaMaster.codigo_cliente)
            ' The list is cleared first so that a repeated load does not duplicate names.
            gwTxtObservacao.cbo.Properties.Items.Clear()
            For Each item In Dependentes
                gwTxtObservacao.cbo.Properties.Items.Add(item.nome_completo)
            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
    Private Sub NovoForm()
        Try
            dtpAniversario.dtp.EditValue = Nothing
            ' The font is only replaced when its size differs from 16, so the existing Font is not
            ' recreated on every reset.
            If dtpAniversario.dtp.Font.Size <> 16 Then dtpAniversario.dtp.Font = New Font(dtpAniversario.dtp.Font.Name, 16)
            gwTxtCartao.txt.Text = ""
            gwTxtObservacao.cbo.Text = ""
            ' The label shows the master card number and is also quoted in Gravar's warning
            ' messages.
            lblComandaMaster.Text = ComandaMaster.numero_cartao
            CarregaGrid()
            gwTxtCartao.Focus()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the card number and name, then registers the dependent and links it to the master.
    ''' Finally it regroups the master and all dependents onto one newly generated grouping number.
    ''' Any exception outside the inner Try blocks goes to GravaErroGeral and skips the form reset
    ''' at the end.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim numero_mesa As Integer = 0
            Dim codigoDependente As Integer = 0

            'Limpa string de objeto
            gwTxtObservacao.cbo.Text = Trim(utilitarios.RemoveAcentuacao(gwTxtObservacao.cbo.Text, False, True, 0L, False, False, False, False, False))
            gwTxtObservacao.Focus()

            If String.IsNullOrEmpty(gwTxtCartao.txt.Text) Then
                MessageBox.Show(Me, "Por favor insira um número de comanda para o dependente da Comanda " & lblComandaMaster.Text, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gwTxtCartao.Focus()
                Exit Sub
            End If

            If (IsNumeric(gwTxtCartao.txt.Text) = False) Then
                MessageBox.Show(Me, "O Número da comanda dependente está em um formato incorreto! Ele deve ser um número inteiro.", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gwTxtCartao.Focus()
                Exit Sub
            End If

            ' Catches numeric input that is not positive, for example "0" or "000".
            If (CInt(gwTxtCartao.txt.Text) <= 0) Then
                MessageBox.Show(Me, "O Número da comanda dependente está em um formato incorreto! Ele deve ser um número inteiro.", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gwTxtCartao.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(gwTxtObservacao.cbo.Text) Then
                MessageBox.Show(Me, "Por favor insira um nome para o dependente da Comanda " & lblComandaMaster.Text, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gwTxtObservacao.Focus()
                Exit Sub
            End If

            ' A dependent cannot reuse the master's card. For example, with master 15, entering 15
            ' stops here.
            If ComandaMaster.numero_cartao = CInt(gwTxtCartao.txt.Text) Then
                MessageBox.Show(Me, "Comanda não pode ser igual a comanda principal!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                gwTxtCartao.Focus()
                Exit Sub
            End If

            ' The dependent code is looked up by the cleaned name under the master's client code
            ' and then passed to PortariaValidaCartao.
            codigoDependente = cadastro.Cliente.GetCodigoDependente(licenca.Cliente(0).DadosFiscais.IdLoja, ComandaMaster.codigo_cliente, gwTxtObservacao.cbo.Text)

            ' The email is read from a field on form_portaria_validacao, not from this form, and
            ' the birthday is passed as a string built from the picker's value.
            VendasFuncoes.PortariaValidaCartao(CInt(gwTxtCartao.txt.Text), "", "", "", "", gwTxtObservacao.cbo.Text, form_portaria_validacao.gwTxtEmail.txt.Text, CStr(dtpAniversario.dtp.EditValue), 0, 0D, codigoDependente, True, 0D, "", "")
            ' Reads CodigoCliente back from VendasFuncoes after the previous call, so these two
            ' lines must stay in this order.
            cadastro.Cliente.SetCodigoMasterNoDependente(licenca.Cliente(0).DadosFiscais.IdLoja, ComandaMaster.codigo_cliente, VendasFuncoes.cadastro.Cliente.CodigoCliente)

            ' The grouping number is obtained before anything is ungrouped, and it is then used
            ' for the master and every dependent.
            numero_mesa = VendasFuncoes.MesaAgrupaGeraNumeroAgrupamento()

            ' Exceptions from ungrouping the master are swallowed so the flow still reaches the
            ' regrouping below.
            Try
                VendasFuncoes.MesaDesagrupaMesaCartao(ComandaMaster.numero_cartao)
            Catch ex As Exception

            End Try

            ' The dependent inherits the master's card, table link and client code. Only the card
            ' number, name and birthday come from the inputs.
            Dim dep As New GwOffice.Models.gw_portaria_cadastro
            dep.data_aniversario = dtpAniversario.dtp.EditValue
            dep.cartao_master = ComandaMaster.numero_cartao
            dep.nome = gwTxtObservacao.cbo.Text
            dep.mesa_vinculacao = ComandaMaster.mesa_vinculacao
            dep.numero_cartao = CLng(gwTxtCartao.txt.Text)
            dep.codigo_cliente = ComandaMaster.codigo_cliente


            ' Linking and then reloading the grid puts the new card among the rows that the two
            ' loops below walk.
            VendasFuncoes.PortariaVinculaMesaCartaoMaster(dep)
            CarregaGrid()

            'Desvincula todos os dependentes da mesa
            For index = 0 To grdViewDependentes.DataRowCount - 1
                ' Each dependent is ungrouped separately, and a failure on one card does not stop
                ' the others.
                Try
                    VendasFuncoes.MesaDesagrupaMesaCartao(CInt(grdViewDependentes.GetRowCellValue(index, "numero_cartao").ToString))
                Catch ex As Exception

                End Try
            Next

            'Agrupa  Cartão Master na mesa coringa
            VendasFuncoes.MesaAgrupaCartaoMesa(ComandaMaster.numero_cartao, numero_mesa)
            'Agrupa  Cartão Dependentes na mesa coringa
            For index = 0 To grdViewDependentes.DataRowCount - 1
                ' Unlike ungrouping, a failure here is not caught per card: it aborts the
                ' remaining cards and the form reset. For example, master 15 with dependents 21
                ' and 22 ends with all three under numero_mesa.
                VendasFuncoes.MesaAgrupaCartaoMesa(CInt(grdViewDependentes.GetRowCellValue(index, "numero_cartao").ToString), numero_mesa)
            Next

            NovoForm()
            gwTxtCartao.txt.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub

    Private Sub CarregaGrid()
        Try
            ' Clearing the DataSource first forces the grid to rebind even if the same list object
            ' comes back.
            grdControlDependentes.DataSource = Nothing
            grdControlDependentes.DataSource = VendasFuncoes.PortariaObterDependentesByCartaoMaster(ComandaMaster.numero_cartao)
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks each selected dependent after a Yes/No confirmation whose default button is No.
    ''' Cards that already have movement are skipped and listed in one message. Cards whose unlink
    ''' or ungroup throws are listed in another message.
    ''' </summary>
    Private Sub Desvincular()
        Try
            Dim selectedRows() As Integer = grdViewDependentes.GetSelectedRows

            Dim HaProblemas As Boolean = False
            Dim Cupons As String = ""
            Dim HaErros As Boolean = False
            Dim CuponsErro As String = ""


            If selectedRows.Length > 0 Then
                If MessageBox.Show(Me, "Tem certeza de que desja desvincular dependente(s) selecionado(s)?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

                For Each selectedRow In selectedRows
                    ' Selected handles can point to group rows when the grid is grouped, so only
                    ' valid data rows are turned into records.
                    If grdViewDependentes.IsValidRowHandle(selectedRow) AndAlso grdViewDependentes.IsDataRow(selectedRow) Then
                        Dim item As GwOffice.Models.gw_portaria_cadastro = grdViewDependentes.GetRow(selectedRow)
                        If VendasFuncoes.MesaSeMovimentouComanda(item.numero_cartao) = False Then
                            Try
                                VendasFuncoes.PortariaDesvincularDependente(item.numero_cartao)
                                ' Unlinking comes before ungrouping. A failure in either is
                                ' recorded per card and is reported in the message.
                                VendasFuncoes.MesaDesagrupaMesaCartao(item.numero_cartao)
                            Catch ex As Exception
                                HaErros = True
                                ' Builds a comma-separated list of card numbers, for example "21,
                                ' 22", with no leading separator.
                                CuponsErro += IIf(String.IsNullOrEmpty(CuponsErro), item.numero_cartao.ToString, ", " & item.numero_cartao.ToString)
                            End Try
                        Else
                            HaProblemas = True
                            Cupons += IIf(String.IsNullOrEmpty(Cupons), item.numero_cartao.ToString, ", " & item.numero_cartao.ToString)
                        End If
                    End If
                Next

                ' If there are both skipped and failed cards, both messages appear. The success
                ' message only appears when neither list has anything in it.
                If HaProblemas Then
                    MessageBox.Show(Me, "Comanda(s) " & Cupons & " não desvinculada(s), pois há movimentação!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf Not HaErros Then
                    MessageBox.Show(Me, "Operação realizada com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                If HaErros Then
                    MessageBox.Show(Me, "Comanda(s) " & CuponsErro & " não desvinculada(s) devido a erro!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The inputs are reset and the grid reloaded whenever at least one row was
                ' selected, even if nothing was unlinked.
                NovoForm()
                CarregaGrid()
            End If
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frm_portaria_vincular_dependente_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load creates VendasFuncoes before the first NovoForm, which needs it to fill the grid.
        NovoFormLoad()
    End Sub

    Private Sub frm_portaria_vincular_dependente_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Resets the inputs and reloads the grid again when the form is shown, after Load has run.
        NovoForm()
    End Sub

    Private Sub frm_portaria_vincular_dependente_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled and the form is hidden instead, so the instance can be
        ' shown again.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub frm_portaria_vincular_dependente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape hides the form and F8 runs the same unlink as the Desvincular button.
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F8 Then Desvincular()
    End Sub

    Private Sub GwBotaoMenuFechar1_Click(sender As Object, e As EventArgs) Handles GwBotaoMenuFechar1.Click
        Fechar()
    End Sub

    Private Sub gwTxtCartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCartao.KeyPress
        ' Lets only digits and backspace through when typing, which keeps the card field numeric.
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub gwTxtCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCartao.KeyDown
        ' Enter moves from the card field to the name field, continuing the entry order card,
        ' name, birthday and save.
        If e.KeyCode = Keys.Enter Then gwTxtObservacao.Focus()
    End Sub

    Private Sub grdViewDependentes_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdViewDependentes.CustomDrawColumnHeader
        If Not IsNothing(e.Column) Then
            ' The check box selection column is matched by its caption in lower case, and only its
            ' header gets the grey background.
            If e.Column.Caption.ToLower = "selection" Then
                e.Appearance.BackColor = System.Drawing.Color.FromArgb(132, 138, 143)
            End If
        End If
    End Sub

    Private Sub btnDesvincular_Click(sender As Object, e As EventArgs) Handles btnDesvincular.Click
        Desvincular()
    End Sub

    Private Sub dtpAniversario_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpAniversario.KeyDown
        ' Enter in the birthday field saves, ending the keyboard entry sequence. Delete clears the
        ' date, since the birthday may be left empty.
        If e.KeyCode = Keys.Enter Then Gravar()
        If e.KeyCode = Keys.Delete Then dtpAniversario.dtp.EditValue = Nothing
    End Sub

    Private Sub gwTxtObservacao_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            dtpAniversario.Focus()
        End If
    End Sub
End Class
