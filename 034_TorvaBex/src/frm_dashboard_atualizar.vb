Imports CytaRio

Public Class frm_dashboard_atualizar
    ''' <summary>
    ''' Shared with the worker thread. The worker fills BarraTotal, BarraAtual and Ocorrencia, and
    ''' the UI thread reads them on each tick.
    ''' </summary>
    Dim vendas As New Vendas
    Dim theadProcesso As Threading.Thread
    Dim idLojaProcesso As Object
    Dim erroProcesso As Exception

    Sub New()
        ' Inicializa o componente
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so this instance and its Vendas object are kept.
    ''' </summary>
    Sub Fechar()
        ' Fecha o Formulário
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. A non-numeric or empty id sends 0, which the screen's label
    ''' describes as every store. Exceptions end the thread and are kept so the monitor can
    ''' report them when it sees Stopped.
    ''' </summary>
    Sub AtualizaDash()
        Try
            ' Efetua a atualização do DashBoard
            vendas.DashBoardEfetuaOperacao(idLojaProcesso)
        Catch ex As Exception
            ' Guarda o erro para o monitoramento
            erroProcesso = ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once per tick (1000 ms). Each new log line goes on top of the earlier
    ''' ones.
    ''' </summary>
    Sub MonitoraThead()
        Try
            ' Verifica se a thread foi concluida
            Select Case theadProcesso.ThreadState
                ' Other states, such as WaitSleepJoin, skip the progress update and keep polling.
                Case Threading.ThreadState.Running
                    ' Se a thread ainda estiver executando levanta as informações

                    ' Dimensiona barra de processo
                    prgBarra.Properties.Maximum = vendas.BarraTotal
                    ' Trata o valor
                    prgBarra.EditValue = vendas.BarraAtual

                    ' Bloqueia o campo da loja
                    txtIdLoja.Enabled = False
                    ' Atualiza o título da janela
                    Me.Text = "Processando..."

                    ' Concatena valores do Log
                    txtLog.Text = vendas.Ocorrencia & " " & Date.Now & vbNewLine & txtLog.Text

                    ' Verifica se usuário precionou ESC durante a execução
                    Application.DoEvents()
                ' Exits before the timer is re-enabled, which ends the polling.
                Case Threading.ThreadState.Stopped
                    ' Caso a Thread tenha sido concluída
                    ' Desbloqueia o campo da loja
                    txtIdLoja.Enabled = True
                    ' Atualiza o título da janela
                    Me.Text = "Parado..."
                    ' Para o monitoramento
                    tmrThead.Enabled = False

                    ' Finaliza o processo
                    If erroProcesso IsNot Nothing Then
                        MessageBox.Show(erroProcesso.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("Operação concluída!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    ' Sai da iteração
                    Exit Sub
            End Select

            ' Verifica se usuário precionou ESC durante a execução
            Application.DoEvents()
            ' Continua a iteração
            tmrThead.Enabled = True
        Catch ex As Exception
            ' Libera a janela
            txtIdLoja.Enabled = True
            ' Para o monitoramento
            tmrThead.Enabled = False

            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub IniciaThead()
        Try
            ' Ignora se já existe uma execução em andamento
            If theadProcesso IsNot Nothing AndAlso theadProcesso.IsAlive Then
                MessageBox.Show("Atualização já em andamento!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Valida o id da loja informado
            If txtIdLoja.Text <> "" Then
                ' An empty id passes, meaning every store.
                If Not IsNumeric(txtIdLoja.Text) Then
                    MessageBox.Show("Id da loja inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtIdLoja.Focus()
                    Exit Sub
                End If
            End If
            ' Confirma a execução do processo
            If MessageBox.Show("Deseja realmente atualiza o DashBoard", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' Executa a Thread
            erroProcesso = Nothing
            idLojaProcesso = IIf(IsNumeric(txtIdLoja.Text), txtIdLoja.Text, 0)
            theadProcesso = New Threading.Thread(AddressOf AtualizaDash)
            ' The thread is not marked as background, so it keeps running after the form is
            ' hidden.
            theadProcesso.Start()

            ' Inicio o monitoramento da thread
            tmrThead.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub ConsultaCliente()
        Try
            ' Cleared first so a non-numeric or unknown id leaves the label blank.
            lblFantasia.Text = ""
            ' Consulta o nome fantasia da loja
            If IsNumeric(txtIdLoja.Text) Then
                ' Cria objeto de utilitários
                Dim objUtilitarios As New Funcoes
                ' Monta datatable de retorno
                Dim dataRetorno As New DataTable
                ' Pega os dados da aplicação
                dataRetorno = objUtilitarios.RealizaConecaoMysqlDataTable("select * from gw_clientes_licenca where codigo='" & txtIdLoja.Text.Replace("'", "''") & "' limit 0,1", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                ' Verifica se consutlou
                If dataRetorno.Rows.Count > 0 Then
                    lblFantasia.Text = dataRetorno.Rows(0)("nome_fantasia")
                End If
                ' Libera objetos da memória
                objUtilitarios = Nothing
                dataRetorno = Nothing
            End If
        Catch er As Exception
            Throw New Exception(er.Message)
        End Try
    End Sub

    Private Sub btnAtualizar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizar.ItemClick
        IniciaThead()
    End Sub

    Private Sub txtIdLoja_EditValueChanged(sender As Object, e As EventArgs) Handles txtIdLoja.EditValueChanged
        Try
            ConsultaCliente()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub tmrThead_Tick(sender As Object, e As EventArgs) Handles tmrThead.Tick
        ' The timer is stopped before each check so a tick cannot run again while DoEvents or a
        ' message box is still pending. MonitoraThead turns it back on unless the thread has
        ' stopped.
        tmrThead.Enabled = False
        MonitoraThead()
    End Sub
End Class
