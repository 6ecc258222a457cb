' Maintenance form whose public routines each run one administrative database operation through
' the shared objects vendas, cadastro, licenca and utilitarios. Most routines follow the same
' pattern. They ask for Yes/No confirmation with No as the default, and many then remind the user
' to back up. They disable the form while the work runs, then show a success or occurrence
' message. On failure they re-enable the form and log the error. The vendas field is created on
' demand and reused between routines, though some routines clear it after use so the next one
' builds a fresh instance. ModulacaoNovaVersao runs its work on a separate thread and polls it,
' with falhouModulacao carrying the outcome back from IniciarModulacaoVersaoNova.
Partial Public Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared by most routines, each of which creates it only when it is Nothing;
    ''' EnvioCardapioProvedor and AtualizaDashBoard set it back to Nothing afterwards, so the next
    ''' routine that needs it starts from a new instance.
    ''' </summary>
    Private WithEvents vendas As TorvaBex.Vendas

    ''' <summary>
    ''' Written by the worker thread in IniciarModulacaoVersaoNova and read by ModulacaoNovaVersao
    ''' only after that thread reaches the Stopped state.
    ''' </summary>
    Private falhouModulacao As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Gw"

    Public Sub SetTrigger(ativar As Boolean)
        Try
            ' The success message is reached only if AddTrigger returns without throwing; any
            ' exception's text is shown instead.
            utilitarios.AddTrigger("gw_vendas", ativar)
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub ModulacaoSetorCardapio()
        Try
            Dim Dt As New DataTable
            ' License data must be loaded before the next lines read IdLoja from the first client
            ' entry of licenca.
            licenca.ObterDadosLicenca()
            utilitarios.FocaFormulario(Me)
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.ModulacaoSetorCardapioTablet()
            MessageBox.Show("Operação concluída com sucesso!")
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Manutencao, True)
        End Try
    End Sub
#End Region

#Region "Gw Tabelas"

    Public Sub AlteracaoIdTabela()
        Try

            ' The dialog form is built once and kept in the field, so later calls reopen the same
            ' instance; ShowDialog blocks until it closes.
            If IsNothing(form_alteracao_id) Then form_alteracao_id = New frm_alteracao_id_loja
            form_alteracao_id.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

#End Region

    Public Sub EnvioCardapioProvedor()
        Try
            ' Button2 is the default, so pressing Enter answers No and leaves without sending
            ' anything.
            If MessageBox.Show("Você deseja realmente envia o cardápio para o provedor?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Always a new instance here, and it is discarded right after the call, both on
            ' success and in the catch.
            vendas = New TorvaBex.Vendas
            vendas.GerenciadorWebHabitaDesabilitaEnvioCadastro(True, 0)
            vendas = Nothing
            ' The success text reminds the user that the web manager must be open on the server
            ' for the send to take effect.
            MessageBox.Show("Operação concluída com sucesso!" & vbCrLf & vbCrLf & "IMPORTANTE: O GERENCIADOR WEB DEVE ESTÁ ABERTO NO SERVIDOR!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            vendas = Nothing
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub IntegracaoVersaoAtual()
        Try
            If MessageBox.Show("Você confirma a integração para a versão atual?" + vbCrLf + "LEMBRE-DE SE REALIZAR O BACKUP DO BANCO DE DADOS", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Disabling the form blocks other routines from starting during the integration; the
            ' catch re-enables it if the call throws.
            Me.Enabled = False
            cadastro.IntegracaoVersaoAtual(1)
            Me.Enabled = True
            ' A non-empty Ocorrencia after the call means the integration finished but reported
            ' problems, so it is shown as a warning rather than treated as a failure.
            If cadastro.Ocorrencia <> "" Then
                MessageBox.Show("Operação concluída com sucesso, porêm com ocorrencia:" + vbCrLf + cadastro.Ocorrencia, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub AtualizaDashBoard()
        Try
            ' Reuses an existing instance if present, but the field is cleared afterwards either
            ' way.
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            vendas.DashBoardAtualizacao()
            vendas = Nothing
        Catch ex As Exception
            vendas = Nothing
            funcoesLocais.GravaErros(ex)

        End Try
    End Sub

#Region "Gw Produto"

    Public Sub ImportacaoProdutosArquivo()
        Try
            ' Built once and reused on later calls, like the other dialog forms in this class.
            If IsNothing(form_importacao_produto) Then form_importacao_produto = New frm_importacao_produtos
            form_importacao_produto.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub BaixaEstoqueManual()
        Try
            ' Same create-once-then-reuse handling as the import dialog above.
            If IsNothing(form_estoque_manual) Then form_estoque_manual = New frm_estoque_manual
            form_estoque_manual.ShowDialog()
        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
#End Region

#Region "Cliente"

    Public Sub MigracaoClientes()
        Try
            Dim dt As New DataTable
            ' Counts clients whose migration threw; it feeds the final message, while the decision
            ' to show a warning is based on txtLog.
            Dim Ocorrencia As Long = 0
            ' Cleared before anything else so the txtLog check after the loop reflects only this
            ' run.
            txtLog.Text = ""
            If MessageBox.Show("Você deseja realmente migrar o cadastro de clientes!", "Gw", MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            ' The license supplies both the store id used to load clients and the fixed DDD used
            ' as a fallback below.
            licenca.ObterDadosLicenca()
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Me.Text = "Carregando todos os clientes aguarde..."
            My.Application.DoEvents()
            ' Every client of the store is loaded up front; with zero rows the loop body never
            ' runs and the plain success message is shown.
            dt = cadastro.Cliente.GetAllClientes(licenca.Cliente(0).DadosFiscais.IdLoja)
            For i As Long = 0 To dt.Rows.Count - 1
                ' The title is one-based, e.g. with 250 rows it goes from "Migrando cliente 1 de
                ' 250" to "250 de 250"; DoEvents lets the disabled form repaint it.
                Me.Text = "Migrando cliente " & i + 1 & " de " & dt.Rows.Count
                My.Application.DoEvents()
                ' This inner Try isolates each client, so one bad record is logged and counted
                ' while the loop continues with the next row.
                Try
                    cadastro.Cliente.CodigoCliente = dt.Rows(i).Item("id")
                    ' Loads the full client record by its code into cadastro.Cliente, which the
                    ' following lines edit and save.
                    cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO)
                    ' Empty DDD values are filled from the license's fixed DDD before the contact
                    ' record is saved.
                    If cadastro.Cliente.DddAtivo = "" Then cadastro.Cliente.DddAtivo = licenca.Cliente(0).DadosFiscais.DddFixo
                    If cadastro.Cliente.DddPesquisa = "" Then cadastro.Cliente.DddPesquisa = licenca.Cliente(0).DadosFiscais.DddFixo
                    cadastro.Cliente.GravaContatoTelefonico()
                    ' Each client gets a one-element address list built from its row, with
                    ' IdEndereco fixed at 0 and CodigoMunicipio empty.
                    Dim lista As New List(Of GwCadastro.cls_cliente_endereco)
                    Dim enderecoLista As New GwCadastro.cls_cliente_endereco
                    With enderecoLista
                        .Ativo = True
                        .Bairro = dt.Rows(i).Item("bairro")
                        .Cep = dt.Rows(i).Item("cep")
                        .Cidade = dt.Rows(i).Item("cidade")
                        .CodigoMunicipio = ""
                        .Complemento = dt.Rows(i).Item("complemento")
                        ' A non-numeric distancia_tempo, such as empty text, becomes 0; IIf
                        ' evaluates both arguments, which here are only reads of the row.
                        .Distancia = IIf(IsNumeric(dt.Rows(i).Item("distancia_tempo")), dt.Rows(i).Item("distancia_tempo"), 0)
                        .DistanciaTexto = dt.Rows(i).Item("distancia_texto")
                        .Endereco = dt.Rows(i).Item("endereco")
                        .Estado = dt.Rows(i).Item("estado")
                        .IdEndereco = 0
                        .Latitude = dt.Rows(i).Item("lat")
                        .Longitude = dt.Rows(i).Item("lng")
                        .Numero = dt.Rows(i).Item("numero")
                        .Referencia = dt.Rows(i).Item("referencia")
                        .Regiao = dt.Rows(i).Item("regiao")
                        .Uf = dt.Rows(i).Item("uf")
                        .ValorTaxaEntrega = dt.Rows(i).Item("valortaxa")
                    End With
                    lista.Add(enderecoLista)
                    cadastro.Cliente.GravaEndereco(lista)
                Catch ex As Exception
                    ' Each failure appends the client's id and the exception text, and the log box
                    ' is made visible.
                    txtLog.Text += vbCrLf & "Erro no cadastro código: " & dt.Rows(i).Item("id") & " " & ex.Message
                    txtLog.Visible = True
                    Ocorrencia += 1
                End Try
            Next
            Me.Enabled = True
            ' txtLog is non-empty only if the inner catch wrote to it, because it was cleared at
            ' the start of this routine.
            If txtLog.Text <> "" Then
                MessageBox.Show("Operação concluída com sucesso com " & Ocorrencia & " cliente(s) com ocorrência(s)!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

#End Region

#Region "Fechamento de Caixa"

    Public Sub AjusteValorServico()
        Try
            Dim dt As New DataTable
            If MessageBox.Show("Você deseja realmente ajustar os valores?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            ' Selects the non-deleted accumulated sales flagged sem_servico=1 from the local
            ' server.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_acumulado where excluido=0 and sem_servico=1", CytaRio.TipoConexaoBancoDados.ServidorLocal, "", "evrafen")
            For i As Long = 0 To dt.Rows.Count - 1
                Me.Text = "Editando valores " & i + 1 & " de " & dt.Rows.Count
                My.Application.DoEvents()
                ' Zeroes the service charge and sets total_com_servico to the row's plain total,
                ' formatted for MySQL with two decimals.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_acumulado set servico=0,total_com_servico='" & utilitarios.FormataMoedaMysql(dt.Rows(i).Item("total"), 2, True) & "' where id='" & dt.Rows(i).Item("id") & "'", CytaRio.TipoConexaoBancoDados.ServidorLocal, "", "evrafen")
                ' Also zeroes servico on that order's product movements, matched by store id and
                ' order number. If an exception stops the loop, rows already processed stay
                ' updated.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_mov set servico=0 where excluido=0 and idloja='" & dt.Rows(i).Item("idloja") & "' and numero_pedido='" & dt.Rows(i).Item("numero_pedido") & "'", CytaRio.TipoConexaoBancoDados.ServidorLocal, "", "evrafen")
            Next

            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub EditarValoresConciliacaoCaixa()
        Try

            If MessageBox.Show("Você deseja realmente ajustar os valores?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            Me.Enabled = False
            ' The title and DoEvents run before the long call so the waiting message appears,
            ' since the form does not repaint again until the call returns.
            Me.Text = "Aguarde ajustando valores..."
            My.Application.DoEvents()
            vendas.FechamentoCaixa.EditaValoresFechamentoCaixaVersaoAntiga()
            Me.Enabled = True
            ' Any occurrence text is copied into the log box so the user can read it after the
            ' warning.
            If vendas.FechamentoCaixa.Ocorrencia <> "" Then
                txtLog.Text = vendas.FechamentoCaixa.Ocorrencia
                txtLog.Visible = True
                MessageBox.Show("Operação concluída com erros:", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

#End Region

#Region "Modulação"

    Public Sub ModulacaoNovaVersao()
        Try
            Dim finalizou As Boolean = False
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            ' Server configuration must be loaded before IsServer can answer; throwing here skips
            ' the thread entirely, and the catch re-enables the form and logs the message.
            utilitarios.ObterConfigServidor()
            If Not utilitarios.IsServer() Then Throw New Exception("Efetue esta operação no servidor,operação cancelada!")
            ' Reset before each run so a failure from an earlier run does not mark this one as
            ' failed.
            falhouModulacao = False
            threadModulacao = New Threading.Thread(Sub() IniciarModulacaoVersaoNova(vendas))
            threadModulacao.Start()
            ' finalizou is never set, so the loop ends only through the Stopped case. Only the
            ' Running case updates the title with vendas.Ocorrencia and pumps messages; other
            ' states simply loop again.
            While finalizou = False
                Select Case threadModulacao.ThreadState
                    Case Threading.ThreadState.Running
                        Me.Text = vendas.Ocorrencia
                        Application.DoEvents()
                    Case Threading.ThreadState.Stopped
                        Exit While
                End Select
            End While
            Me.Enabled = True
            ' Read only after the worker has stopped, so it holds the result of this run.
            If falhouModulacao Then
                MessageBox.Show("Operação não concluída, verifique o log de erros!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub ModulacaoSaldoPendura()
        Try
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            vendas.ModulacaoSaldoPendura()
        Catch ex As Exception
            ' Unlike the other routines, the error goes to the caller instead of being logged
            ' here, and no message is shown on success.
            Throw ex
        End Try
    End Sub

    Public Sub PendurasModulacao()
        Try
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            ' If a previous run is detected, the user must explicitly answer Yes, since No is the
            ' default. The Boolean passed on matches whether that earlier run was found.
            If vendas.VerificaModulacaoRealizada() Then
                If MessageBox.Show("Modulação já realizada, deseja continuar? Essa operação pode gerar duplicidade de dados!", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    vendas.PendurasModulacao(True)
                Else
                    Exit Sub
                End If
            Else
                vendas.PendurasModulacao(False)
            End If
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are logged here on the worker thread because nothing thrown here would reach the
    ''' caller's Try. The failure is recorded so that, after the thread stops, the caller shows its
    ''' success message only when no error was logged.
    ''' </summary>
    Public Sub IniciarModulacaoVersaoNova(ByRef vendasModulacao As TorvaBex.Vendas)
        Try
            vendasModulacao.ModulacaoNovaVersao()
        Catch ex As Exception
            falhouModulacao = True
            funcoesLocais.GravaErros(ex)
        End Try


    End Sub

    Public Sub FaturamentoModulacao()
        Try
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            ' Runs synchronously on the UI thread, so the form stays disabled until the call
            ' returns or the catch re-enables it.
            vendas.CaixaDetalhaModulacao(0, 0)
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub AberturaModulacao()
        Try
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            ' Same confirm, disable, call and re-enable sequence as FaturamentoModulacao, with the
            ' same fixed arguments.
            vendas.AberturaModulacao(0, 0)
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub

    Public Sub ProdutosExcluidosModulacao()
        Try
            If MessageBox.Show("Você deseja realmente realizar a modulação?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            MessageBox.Show("NÃO ESQUEÇA DE REALIZAR O BACKUP DO BANCO DE DADOS!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Enabled = False
            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
            ' Same sequence again; any exception from the call is logged by the catch after the
            ' form is re-enabled.
            vendas.ProdutoExcluidosModulacao(0, 0)
            Me.Enabled = True
            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErros(ex)
        End Try
    End Sub
#End Region

End Class
