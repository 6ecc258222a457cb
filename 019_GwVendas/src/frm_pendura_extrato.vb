''' <summary>
''' Collects a customer statement's date range and an option from opOpcao, then passes them to
''' vendasFuncoes.PenduraImpressaoExtrato for printing. Each time the form is shown, it resets its
''' fields. F9, Enter on the option group and the print button all go through ImprimeExtrato. That
''' method validates the fields, asks for confirmation, loads the customer into vendasFuncoes and
''' then prints. It relies on cadastro.Cliente.CodigoCliente being set before printing, and closing
''' only hides the form so the instance can be shown again.
''' </summary>
Public Class frm_pendura_extrato
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        mdl_formularios.configuracao.MelhoraPerfomance(Me)
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Método utilizado para ser executado ao abrir o form.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try

            Me.txtTitulo.lblTituloBrancoSuperior.Text = "   Extrato"
            ' Both dates start as today, so the default range covers a single day.
            dtInicial.EditValue = Date.Now
            dtFinal.EditValue = Date.Now
            opOpcao.SelectedIndex = 0

            dtInicial.Select()
            dtInicial.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' Hiding keeps the instance and its fields alive for the next Shown event.
        Me.Hide()
    End Sub

    Public Sub ImprimeExtrato()
        Try

            If ValidaCamposExtrato() = False Then Exit Sub
            If MessageBox.Show("Deseja realizar a impressão?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            ' Disabling the form makes the KeyDown handler ignore F9 while printing runs, and
            ' every exit path below enables it again.
            Me.Enabled = False

            ' Copies the store id and the shared customer code into vendasFuncoes' own customer,
            ' which is then loaded by code.
            vendasFuncoes.cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            vendasFuncoes.cadastro.Cliente.CodigoCliente = cadastro.Cliente.CodigoCliente

            If vendasFuncoes.cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.Codigo) = False Then
                Me.Enabled = True
                MessageBox.Show("Não foi possível obter os dados do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Index 0 of opOpcao passes True, and any other index passes False.
            Call vendasFuncoes.PenduraImpressaoExtrato(IIf(opOpcao.SelectedIndex = 0, True, False), dtInicial.EditValue, dtFinal.EditValue, cadastro.Cliente.CodigoCliente)

            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Function ValidaCamposExtrato() As Boolean

        Try

            ' A code of zero or less means no customer is selected, so the form closes instead of
            ' waiting for another input.
            If cadastro.Cliente.CodigoCliente <= 0 Then
                MessageBox.Show("Necessário selecionar o cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Fechar()
                Return False
            End If

            If IsDate(dtInicial.EditValue) = False Then
                MessageBox.Show("Data inicial inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            If IsDate(dtFinal.EditValue) = False Then
                MessageBox.Show("Data final inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtFinal.Focus()
                Return False
            End If

            ' Equal dates pass this check, so a one-day range is accepted.
            If CDate(dtInicial.EditValue) > CDate(dtFinal.EditValue) Then
                MessageBox.Show("Data inicial superior a data final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtInicial.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            ' After logging, the function ends without a Return, so it yields False and
            ' ImprimeExtrato stops.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    Private Sub frm_pendura_extrato_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Runs the reset only while the form is visible.
        If Me.Visible Then
            Me.NovoFormLoad()
        End If
    End Sub

    Private Sub frm_pendura_extrato_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled Then
            If e.KeyCode = Keys.F9 Then
                Me.ImprimeExtrato()
            End If

            If e.KeyCode = Keys.Escape Then
                Me.Fechar()
            End If
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Fechar()
    End Sub

    Private Sub opOpcao_KeyDown(sender As Object, e As KeyEventArgs) Handles opOpcao.KeyDown
        If e.KeyCode = Keys.Enter Then
            ImprimeExtrato()
        End If
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Me.ImprimeExtrato()
    End Sub
End Class
