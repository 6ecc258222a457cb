' A Windows form for blocking and unblocking a customer. The customer code typed or chosen in
' gwTxtCodigo is loaded into the shared cadastro.Cliente object, and its name, phone, CPF and
' status are copied into labels. The grid lists blocked customers, and picking a row writes its id
' back into the code box. A block or unblock request reloads the customer, checks the status
' label, asks for a reason when blocking, confirms with the user, and then calls
' cadastro.Cliente.BloquearDesbloquearCliente. Afterwards the form resets and the grid reloads, so
' the changed customer appears in or leaves the list.
Imports DevExpress.XtraGrid.Views.Base
Imports CytaRio

Public Class frm_clientes_bloqueio

    ''' <summary>
    ''' Set by the caller before the form is shown. NovoFormLoad copies any positive value into the
    ''' code box, and the EditValueChanged handler then loads that customer.
    ''' </summary>
    Public codigoCliente As Integer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CriaGrid()

        ' The reason dialog is created once and reused, so BloquearDesbloquearCliente must clear
        ' its motivo before each use.
        If IsNothing(form_motivo_cancelamento) Then
            form_motivo_cancelamento = New frm_motivo_cancelamento
        End If

        configuracao.MelhoraPerfomance(Me)
    End Sub

    Public Sub CriaGrid()
        Try
            ' Only this first column sets limparGrid True, so it must stay the first call or it
            ' would wipe the columns added before it. Its footer uses a Count summary, so it shows
            ' how many blocked customers are listed.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "id", .captionDaColuna = "Código", .limparGrid = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = True, .visualizacaoGrupo _
                          = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .exibirRodape = True, .habilitarFiltroNaGrid _
                          = False, .larguraFixa = True, .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.True, .permitirOrdenacaoDaColuna = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "nome_completo", .captionDaColuna = "Nome", .limparGrid = False, .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "telefone", .captionDaColuna = "Telefone", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "cpf", .captionDaColuna = "CPF", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "data_alteracao", .captionDaColuna = "Data", .tipoColuna = DevExpress.Utils.FormatType.Custom, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "nome_operador", .captionDaColuna = "Operador", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})

            ' The reason can be long free text, so it uses a memo editor instead of a single-line
            ' cell.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdView = grdViewClientes, .grdControl = grdControlClientes, .nomeCampoTabela _
                          = "motivo_desativacao", .captionDaColuna = "Motivo", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados _
                          = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .criaCampoMemo = True, .permitirOrdenacaoDaColuna = False})

            grdViewClientes.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormLoad()
        Try
            ' The store id comes from the first entry of licenca.Cliente and is set before any
            ' customer lookup.
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Bloqueio de Cliente"

            ' From here on, every change to the code text runs CarregaDadosCliente. That is why
            ' the code box is filled at 77, 128 and 237 by setting Text, not by calling a load
            ' directly.
            AddHandler gwTxtCodigo.txt.EditValueChanged, AddressOf CarregaDadosCliente

            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)

            IncluiTeclado()
            NovoCliente()

            ' Zero or a negative value means no customer was preselected, so the box is left
            ' empty.
            If codigoCliente > 0 Then
                gwTxtCodigo.txt.Text = CStr(codigoCliente)
            End If

            gwTxtCodigo.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.CLIENTE_BLOQUEIA_CODIGO, True)
            ' The on-screen keyboard panel is shown only on touch terminals. It is loaded in both
            ' cases.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the code and every label, then reloads the blocked list so the grid matches the
    ''' current data.
    ''' </summary>
    Public Sub NovoCliente()
        Try
            gwTxtCodigo.txt.Text = ""
            lblNome.Text = ""
            lblTelefone.Text = ""
            lblCpf.Text = ""
            lblStatus.Text = ""

            CarregaListagemCliente()

            utilitarios.FocaFormulario(Me)

            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ConsultaCliente()
        Try
            ' The search dialog is created lazily and reused. codigoSelecionado is reset to 0
            ' first, so closing the dialog without a choice leaves the code box unchanged.
            If IsNothing(form_cliente_consulta) Then
                form_cliente_consulta = New GwCadastro.frm_clientes_pesquisa
            End If

            form_cliente_consulta.codigoSelecionado = 0

            form_cliente_consulta.ShowDialog()

            If form_cliente_consulta.codigoSelecionado > 0 Then
                gwTxtCodigo.txt.Text = CStr(form_cliente_consulta.codigoSelecionado)
            End If

            utilitarios.FocaFormulario(Me)
            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hides the form instead of closing it, so the instance and its codigoCliente survive for
        ' the next use.
        Hide()
    End Sub

    Public Sub BloquearDesbloquearCliente(bloquear As Boolean)
        Try
            Dim motivo As String = ""

            ' Reloads from the code box instead of trusting the labels. It fails when the text is
            ' not numeric or the customer is not found.
            If Not CarregaDadosCliente() Then
                MessageBox.Show("Dados do cliente inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                gwTxtCodigo.Focus()

                Exit Sub
            End If

            If bloquear Then
                ' The blocked check relies only on lblStatus, which CarregaDadosCliente sets to
                ' "BLOQUEADO" when Desabilitado is true.
                If lblStatus.Text = "BLOQUEADO" Then
                    MessageBox.Show("Este cliente já está bloqueado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    gwTxtCodigo.Focus()

                    Exit Sub
                End If

                ' Cleared so a reason from an earlier use is not reused. An empty or
                ' whitespace-only reason cancels the operation at 167.
                form_motivo_cancelamento.motivo = ""

                form_motivo_cancelamento.ShowDialog()

                If Trim(form_motivo_cancelamento.motivo) = "" Then

                    ' The keyboard sector is set back to this form's sector after the modal
                    ' dialog, before control returns here.
                    funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CLIENTE_BLOQUEIA_CODIGO

                    MessageBox.Show("Motivo inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    gwTxtCodigo.Focus()

                    Exit Sub
                End If

                ' The reason is stripped of accents and capped at 99 characters, then trimmed. For
                ' example, a 120-character reason is saved as its first 99 characters, minus any
                ' trailing spaces.
                motivo = Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(form_motivo_cancelamento.motivo, 99))
            Else
                ' When unblocking, an empty status means the customer is not blocked. motivo stays
                ' empty on this path.
                If lblStatus.Text = "" Then
                    MessageBox.Show("Este cliente não está bloqueado, operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    gwTxtCodigo.Focus()

                    Exit Sub
                End If
            End If

            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CLIENTE_BLOQUEIA_CODIGO

            ' The default button is No, so pressing Enter by accident does not run the change.
            If MessageBox.Show("Você confirma esta operação?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Disabling the form stops input during the call, and KeyDown checks Enabled to ignore
            ' shortcuts. Enabled is restored at 202 on success or at 209 if an exception occurs.
            Enabled = False

            ' The operator of the current opening is recorded with the change.
            cadastro.Cliente.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            cadastro.Cliente.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura

            cadastro.Cliente.BloquearDesbloquearCliente(bloquear, motivo)

            Enabled = True

            ' Resets the form and reloads the grid so it reflects the new block state.
            NovoCliente()

            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaListagemCliente()
        Try
            ' Loads only blocked customers, with an empty search text as the filter.
            grdControlClientes.DataSource = cadastro.Cliente.PesquisaCliente(GwCadastro.OpcaoPesquisaCliente.BLOQUEADOS, "")

            grdViewClientes.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub SelecionaCliente()
        Try
            ' With no rows there is nothing to select. A null focused row is also ignored below.
            If grdViewClientes.RowCount <= 0 Then Exit Sub

            Dim drVisual As DataRow

            drVisual = grdViewClientes.GetFocusedDataRow()

            If IsNothing(drVisual) Then
                Exit Sub
            End If

            ' Writing the id into the code box runs CarregaDadosCliente through the handler added
            ' in NovoFormLoad.
            gwTxtCodigo.txt.Text = drVisual("id").ToString

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Function CarregaDadosCliente() As Boolean
        Try

            ' The KeyPress filter already limits typing to digits. A numeric string beyond the
            ' Integer range makes CInt throw, and the catch logs it and returns False.
            If IsNumeric(gwTxtCodigo.txt.Text) Then
                cadastro.Cliente.CodigoCliente = CInt(gwTxtCodigo.txt.Text)

                If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) Then

                    lblNome.Text = cadastro.Cliente.NomeCompleto
                    lblTelefone.Text = cadastro.Cliente.TelefoneAtivo
                    lblCpf.Text = cadastro.Cliente.CpfCnpj

                    ' Only a disabled customer gets the "BLOQUEADO" text. Every other case leaves
                    ' the status empty, which is what the unblock check tests for.
                    If cadastro.Cliente.Desabilitado Then
                        lblStatus.Text = "BLOQUEADO"
                    Else
                        lblStatus.Text = ""
                    End If

                    Return True
                Else
                    lblNome.Text = ""
                    lblTelefone.Text = ""
                    lblCpf.Text = ""
                    lblStatus.Text = ""

                    Return False
                End If
            Else
                ' A non-numeric code, including an empty box, resets the whole form and reports
                ' failure.
                NovoCliente()
                Return False
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

#Region "Eventos"

    Private Sub frm_clientes_bloqueio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' NovoFormLoad runs only if the form is visible when Shown fires.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_clientes_bloqueio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The form is disabled while a block or unblock call is running, so shortcuts are ignored
        ' then.
        If Not Enabled Then
            Exit Sub
        End If

        ' The shortcuts match the buttons: F3 new, F2 search, F9 block, F12 unblock, Esc close.
        If e.KeyCode = Keys.F3 Then
            NovoCliente()
        ElseIf e.KeyCode = Keys.F2 Then
            ConsultaCliente()
        ElseIf e.KeyCode = Keys.F9 Then
            BloquearDesbloquearCliente(True)
        ElseIf e.KeyCode = Keys.F12 Then
            BloquearDesbloquearCliente(False)
        ElseIf e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub grdControlClientes_Click(sender As Object, e As EventArgs) Handles grdControlClientes.Click
        SelecionaCliente()
    End Sub

    Private Sub grdControlClientes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlClientes.KeyUp
        ' The arrow keys move the focused row first, so selecting on KeyUp picks the row just
        ' reached.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecionaCliente()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoCliente()
    End Sub

    Private Sub btnConsultaCliente_Click(sender As Object, e As EventArgs) Handles btnConsultaCliente.Click
        ConsultaCliente()
    End Sub

    Private Sub btnBloquearCliente_Click(sender As Object, e As EventArgs) Handles btnBloquearCliente.Click
        BloquearDesbloquearCliente(True)
    End Sub

    Private Sub btnDesbloquearCliente_Click(sender As Object, e As EventArgs) Handles btnDesbloquearCliente.Click
        BloquearDesbloquearCliente(False)
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub gwTxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCodigo.KeyPress
        ' SomenteNumeros returns the character that replaces the typed one, which keeps the code
        ' box numeric.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

#End Region

End Class
