''' <summary>
''' Shows the release code that is currently active and the last five codes, and lets the user
''' generate, restore, delete and print codes through the shared vendasFuncoes object. The Shown
''' event calls NovoForm, which loads the active code and then the history. Each action that changes
''' codes reloads both afterwards, in that same order. Most routines create vendasFuncoes on first
''' use and call VerificaCaixaAberto(0) before anything else. Each routine catches its own errors
''' and shows them in a message box.
''' </summary>
Public Class frm_gerar_codigo_validacao

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the active code before the history. Both loaders catch their own exceptions, so the
    ''' handler here covers only what escapes them.
    ''' </summary>
    Public Sub NovoForm()
        Try
            CarregarCodigoAtivo()
            CarregarHistoricoUltimosCodigos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CarregarHistoricoUltimosCodigos()
        Try
            ' This creation guard is repeated in the other routines, so any of them can be the
            ' first to run.
            If IsNothing(vendasFuncoes) Then
                vendasFuncoes = New TorvaBex.Vendas
                vendasFuncoes.Abertura.VerificaCaixaAberto(0)
            End If

            lbHistorico.Items.Clear()

            ' The member names are set while DataSource is Nothing, and the source is assigned
            ' last. The binding then applies "id" and "senha_data" in one step.
            lbHistorico.DataSource = Nothing
            lbHistorico.ValueMember = "id"
            lbHistorico.DisplayMember = "senha_data"
            ' The argument 5 limits the list to five entries. Restore and delete later read each
            ' row as a DataRowView with an "id" column.
            lbHistorico.DataSource = vendasFuncoes.AutoAtendimento.ObterHistoricoUltimosCodigos(5)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CarregarCodigoAtivo()
        Try
            If IsNothing(vendasFuncoes) Then
                vendasFuncoes = New TorvaBex.Vendas
                vendasFuncoes.Abertura.VerificaCaixaAberto(0)
            End If

            ' The operator code comes from the cash opening and is set before the active code is
            ' fetched.
            vendasFuncoes.AutoAtendimento.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura

            ' Obtem código
            Dim dicAux As Dictionary(Of String, String) = vendasFuncoes.AutoAtendimento.ObterCodigoAtivo()

            ' The dictionary must hold the keys "senha" and "operador". A missing key throws, and
            ' the Catch below reports it.
            Dim codigo As String = dicAux.Item("senha")
            Dim operador As String = dicAux.Item("operador")

            ' Verifica se codigo é vazio
            ' Gera novo
            If codigo = "" Then
                codigo = vendasFuncoes.AutoAtendimento.GerarCodigoLiberacao(4)
                operador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            End If

            lblCodigo.Text = codigo
            lblOperador.Text = "Gerado por: " & operador

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GerarNovoCodigo()
        Try
            ' Button2 (No) is the default, so pressing Enter without choosing cancels.
            If MessageBox.Show("Tem certeza de que deseja gerar novo código?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            If IsNothing(vendasFuncoes) Then
                vendasFuncoes = New TorvaBex.Vendas
                vendasFuncoes.Abertura.VerificaCaixaAberto(0)
            End If

            ' The operator code and name are set before generating. The returned code is discarded
            ' and read back through CarregarCodigoAtivo.
            vendasFuncoes.AutoAtendimento.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.AutoAtendimento.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            vendasFuncoes.AutoAtendimento.GerarCodigoLiberacao(4)

            CarregarCodigoAtivo()
            CarregarHistoricoUltimosCodigos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Fechar()
        Try
            ' The form is hidden, not closed, so this instance and its controls survive for the
            ' next Show.
            If Me.Visible Then Me.Hide()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RestaurarCodigo()
        Try
            ' With no selection the routine does nothing and shows no message.
            If Not IsNothing(lbHistorico.SelectedItem) Then
                If MessageBox.Show("Tem certeza de que deseja restaurar este código?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

                If IsNothing(vendasFuncoes) Then
                    vendasFuncoes = New TorvaBex.Vendas
                    vendasFuncoes.Abertura.VerificaCaixaAberto(0)
                End If

                Dim id As Integer

                ' SelectedItem is a DataRowView because the list is bound to the table returned by
                ' ObterHistoricoUltimosCodigos.
                Dim rowAux As Data.DataRowView = lbHistorico.SelectedItem
                id = rowAux("id")

                ' Only the operator name is set here. CodigoOperador keeps the value the last
                ' CarregarCodigoAtivo assigned.
                vendasFuncoes.AutoAtendimento.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.AutoAtendimento.RestaurarCodigoPorIdregistro(id)
                CarregarCodigoAtivo()
                CarregarHistoricoUltimosCodigos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExcluirCodigoDoHistorico()
        Try
            If Not IsNothing(lbHistorico.SelectedItem) Then
                If MessageBox.Show("Tem certeza de que deseja excluir este código?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

                If IsNothing(vendasFuncoes) Then
                    vendasFuncoes = New TorvaBex.Vendas
                    vendasFuncoes.Abertura.VerificaCaixaAberto(0)
                End If

                Dim id As Integer

                Dim rowAux As Data.DataRowView = lbHistorico.SelectedItem
                id = rowAux("id")

                ' If no code is active after the deletion, the reload that follows generates a new
                ' one.
                vendasFuncoes.AutoAtendimento.ExcluirCodigoPorId(id)
                CarregarCodigoAtivo()
                CarregarHistoricoUltimosCodigos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Imprimir()
        ' The progress form is created once and reused on later prints.
        If IsNothing(form_barra_progresso) Then form_barra_progresso = New frm_barra_progresso

        Try
            Dim qtde As String = InputBox("Informe a quantidade de etiquetas que deseja imprimir:", "Cydarel Vendas")
            Dim m As Integer = 0

            ' A non-numeric entry, including the empty string from a cancelled InputBox, shows an
            ' error. Zero or a negative number does nothing. For example, "3" sets Maximum to 3
            ' and prints three labels, and the bar steps 1, 2, 3.
            If Integer.TryParse(qtde, m) Then
                If m > 0 Then
                    ' Disabling the form blocks other actions while the loop runs.
                    Me.Enabled = False

                    form_barra_progresso.prbStatus.Properties.Step = 1
                    form_barra_progresso.prbStatus.Properties.Maximum = m
                    form_barra_progresso.prbStatus.Properties.Minimum = 0
                    form_barra_progresso.prbStatus.Position = 0
                    form_barra_progresso.Show()

                    For i As Integer = 0 To m - 1
                        ' Each pass prints one label with argument 0. Update forces the bar to
                        ' redraw inside this blocking loop.
                        vendasFuncoes.SenhaMesaAutoAtendimentoImprimir(0)
                        form_barra_progresso.prbStatus.PerformStep()
                        form_barra_progresso.prbStatus.Update()
                    Next

                    form_barra_progresso.Hide()

                    Me.Enabled = True

                    ' Returns focus to this form after the progress form has been shown over it.
                    utilitarios.FocaFormulario(Me)
                End If
            Else
                MessageBox.Show("Informe uma quantidade válida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' On failure the bar is hidden and the form re-enabled, so the window is not left
            ' locked.
            form_barra_progresso.Hide()
            Me.Enabled = True
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_gerar_codigo_validacao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call NovoForm()
    End Sub

    ''' <summary>
    ''' Escape hides the form. F5 asks for confirmation and then generates a new code.
    ''' </summary>
    Private Sub frm_gerar_codigo_validacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call Fechar()
        End If

        If e.KeyCode = Keys.F5 Then
            GerarNovoCodigo()
        End If
    End Sub

    Private Sub btnGerarCodigo_Click(sender As Object, e As EventArgs) Handles btnGerarCodigo.Click
        GerarNovoCodigo()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Call Fechar()
    End Sub

    Private Sub lbHistorico_KeyDown(sender As Object, e As KeyEventArgs) Handles lbHistorico.KeyDown
        ' Enter restores the selected history entry and Delete removes it. Both ask for
        ' confirmation first.
        If e.KeyCode = Keys.Enter Then
            RestaurarCodigo()
        End If

        If e.KeyCode = Keys.Delete Then
            ExcluirCodigoDoHistorico()
        End If
    End Sub

    Private Sub lbHistorico_DoubleClick(sender As Object, e As EventArgs) Handles lbHistorico.DoubleClick
        RestaurarCodigo()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub
End Class
