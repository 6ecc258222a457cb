' Extends a partial database class with schema setup, one-off data migrations and IIS management
' for the /GwApiPdv application. The delivery routine appends table-building fragments to the
' shared superQuery buffer, runs them as one batch on the local connection, then empties the
' buffer. The IIS helpers use ServerManager to find the site that holds /GwApiPdv and stop or
' start it. They can also create the application under the default site when it is missing, tune
' its application pool, and poll the W3SVC service until it runs. The migration routines each send
' fixed ALTER or UPDATE statements through utilitarios and rethrow any failure to the caller.
Imports System.IO
Imports Ionic.Zip
Imports System.Runtime.CompilerServices
Imports MySql.Data.MySqlClient
Imports System.ServiceProcess
Imports System.Threading
Imports Microsoft.Web.Administration
Imports System.Data.Odbc
Imports CytaRio

Partial Public Class cls_database

#Region "Config Delivery"
    Public Sub GwConfigKmDelivery()
        ' Any error raised by a step below is ignored and execution moves to the next line, so the
        ' batch still runs with whatever fragments were appended.
        On Error Resume Next

        _statusTexto = "Config Delivery..."

        'Tabela config delivery km 
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km")
        ' The call with only the table name comes first; each later call adds a fragment for one
        ' column of the same table, passing the two numbers straight to CriaQueryProcedure.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "idloja", 6, 10)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "numero_caixa", 6, 10)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "fantasia", 2, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "razao", 2, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "codigo_operador", 6, 20)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "nome_operador", 2, 100)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "datahora", 4)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "excluido", 0, 1)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "km_inicio", 1, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "km_final", 1, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "valor", 1, 0)

        ' A second group repeats four columns already declared above, this time with the arguments
        ' 7 and 0.
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "idloja", 7, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "excluido", 7, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "km_inicio", 7, 0)
        superQuery &= utilitarios.CriaQueryProcedure("gw_config_delivery_km", "km_final", 7, 0)


        ' superQuery is a class-level buffer; emptying it right after execution keeps these
        ' statements from being sent again with the next routine's batch.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd)
        superQuery = ""


    End Sub
#End Region

#Region "Modulação Api atualização"


    ''' <summary>
    ''' Função que para o site da API no IIS; retorna True ao concluir
    ''' </summary>
    ''' <returns></returns>
    Private Function IISParaServico() As Boolean
        Try

            'referencia do componente System.ServiceProcess
            Dim seviço As New System.ServiceProcess.ServiceController("W3SVC")
            Dim iis As New ServerManager()

            Dim sites As SiteCollection = iis.Sites

            For index As Integer = 0 To sites.Count - 1 Step 1

                For x As Integer = 0 To sites.Item(index).Applications.Count - 1 Step 1

                    'primeiro busca todos os sites 
                    If sites.Item(index).Applications(x).Path = "/GwApiPdv" Then

                        ' Stop acts on the whole site that contains /GwApiPdv, so every other
                        ' application on that site stops too; Exit For leaves only the inner loop
                        ' and the remaining sites are still searched.
                        Call sites.Item(index).Stop()
                        Exit For

                    End If

                Next

            Next index

            iis.Dispose()

            ' True comes back whenever no exception occurs, whether or not /GwApiPdv was found.
            Return True

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Função que verifica se o projeto já foi criado no IIS se não cria
    ''' </summary>
    ''' <returns></returns>
    Private Function IISVerificaProjetoCriado() As Boolean
        Try

            Dim iis As New ServerManager()
            Dim sites As SiteCollection = iis.Sites
            Dim appExiste As Boolean = False

            ' A second ServerManager holds the application creation and pool changes, which are
            ' committed together at the end; the first one only commits the preload setting.
            Dim iisapp As New ServerManager()
            Dim pool As ApplicationPoolCollection

            Dim app_de_sites As String = ""
            ' Stays DefaultAppPool when /GwApiPdv is not found, so a newly created application's
            ' pool is the one tuned below.
            Dim app_de_pools As String = "DefaultAppPool"

            'primeiro busca todos os sites
            For index As Integer = 0 To sites.Count - 1 Step 1

                ' When /GwApiPdv is missing this ends up as the name of the default site, if any.
                If sites.Item(index).Name = "Default Web Site" OrElse sites.Item(index).Name = "Default" Then
                    app_de_sites = sites.Item(index).Name
                End If

                'depois varre todas as applications dos sites para saber em qual esiste o site
                For x As Integer = 0 To sites.Item(index).Applications.Count - 1 Step 1

                    If sites.Item(index).Applications(x).Path = "/GwApiPdv" Then
                        app_de_sites = sites.Item(index).Name
                        app_de_pools = sites.Item(index).Applications(x).ApplicationPoolName

                        'prcisa habiliar o pre load de todos os sites 

                        Try

                            ' The preload change is committed at once through the first manager; a
                            ' failure is only appended to logGerador and does not stop the setup.
                            sites.Item(index).Applications(x).SetAttributeValue("preloadenabled", True)
                            iis.CommitChanges()

                        Catch ex As Exception

                            logGerador &= ex.Message

                        End Try

                        appExiste = True
                        Exit For
                    End If

                Next

            Next index


            ' Only a warning: execution continues after the message box closes.
            If app_de_sites = "" Then
                MessageBox.Show("Não existe o site padrão no IIS nomes não encontrados!" & vbNewLine & "Default Web Site" & vbNewLine & "Default", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            'manter isso aqui caso não exista o IIS 
            If Not Directory.Exists(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish") Then
                Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\GwServer\Publish")
            End If

            If Not appExiste Then
                'cria Site de Application (/GwApiPdv) quando não existir no IIS
                iisapp.Sites.Item(app_de_sites).Applications.Add("/GwApiPdv", System.Windows.Forms.Application.StartupPath & "\GwServer\Publish")
            End If

            pool = iisapp.ApplicationPools

            'Preenche a perfomance da pool de acordo com o que é desejado
            pool.Item(app_de_pools).ProcessModel.MaxProcesses = 30
            pool.Item(app_de_pools).Enable32BitAppOnWin64 = True
            pool.Item(app_de_pools).AutoStart = True
            'Alteração para buscar tabuladas corretas
            pool.Item(app_de_pools).ProcessModel.LoadUserProfile = True
            pool.Item(app_de_pools).ManagedPipelineMode = ManagedPipelineMode.Integrated
            pool.Item(app_de_pools).AutoStart = True

            ' Applies the new application, when one was added, and all pool settings in a single
            ' commit.
            iisapp.CommitChanges()

            iis.Dispose()
            iisapp.Dispose()

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Função que inicia o site no IIS
    ''' </summary>
    ''' <returns></returns>
    Private Function IISIniciar() As ServiceControllerStatus
        Try

            Dim seviço As New System.ServiceProcess.ServiceController("W3SVC")

            Dim iis As New ServerManager()

            Dim sites As SiteCollection = iis.Sites

            For index As Integer = 0 To sites.Count - 1 Step 1

                For x As Integer = 0 To sites.Item(index).Applications.Count - 1 Step 1

                    'primeiro busca todos os sites 
                    If sites.Item(index).Applications(x).Path = "/GwApiPdv" Then

                        ' Starts the site holding /GwApiPdv before the W3SVC service itself is
                        ' checked.
                        Call sites.Item(index).Start()
                        Exit For

                    End If

                Next

            Next index
            iis.Dispose()
            'valida IIS para iniciar todo o serviço
            If seviço.Status = ServiceControllerStatus.Stopped Then
                seviço.Start()
            End If
            ' There is no timeout: the loop checks once per second until W3SVC reports Running, so
            ' the return value is Running whenever the method returns normally.
            While seviço.Status <> ServiceControllerStatus.Running

                Thread.Sleep(1000)

                ' A fresh controller is created on each pass so the next check reads the current
                ' service status.
                seviço.Dispose()
                seviço = New System.ServiceProcess.ServiceController("W3SVC")

            End While


            Return seviço.Status

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Função que instancia o IIS para retorno de status
    ''' </summary>
    ''' <returns></returns>
    Private Function IISRodando() As ServiceControllerStatus

        ' A new controller per call means the status is read at the moment of the call.
        Try
            'instancia do Servico do IIS
            Dim service As New System.ServiceProcess.ServiceController("W3SVC")

            'Retone e o status do IIS 
            Return service.Status

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
#End Region

#Region "AutoRecebimento"

    Private Sub ModulacaoRecebimentosDuplicados()

        Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
#End Region

#Region "Modulação Api atualização 2"

    Private Sub ModulacaoClientesNomeCompleto()

        Try

            ' The column is widened before the update so full names built from two parts fit.
            utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_clientes MODIFY COLUMN nome_completo VARCHAR(255)", 0, "", "evrafen")

            ' Only empty or NULL values are filled, so rerunning leaves existing names alone.
            ' Example: nome 'Ana' and sobrenome 'Lima' give 'Ana Lima'.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_clientes SET nome_completo = CONCAT(nome, ' ', sobrenome) WHERE nome_completo = '' Or nome_completo IS NULL", 0, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub ModulacaoCreditosPenduraCaixaDetalha()

        Try

            ' Flags every accumulated cash-detail row whose order has a CREDITO pendura; running
            ' it again sets the same value, so repeating it is harmless.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_caixa_detalha_acumulado SET pendura_credito = 1 WHERE numero_pedido in (SELECT numero_pedido FROM gw_penduras WHERE tipo_operacao='CREDITO');", 0, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub ModulacaoFinanceiroContasCNPJCredroDevedor()

        Try

            ' Client-sector accounts take the client's cpf matched on id; the setor_cadastro
            ' filter keeps a code that also exists among suppliers from getting the wrong
            ' document.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_contas inner join gw_clientes on gw_financeiro_contas.codigo_credordevedor = gw_clientes.id " & vbCrLf & "                set gw_financeiro_contas.cnpj_credordevedor = gw_clientes.cpf where gw_financeiro_contas.codigo_credordevedor = gw_clientes.id AND gw_financeiro_contas.setor_cadastro='CLIENTES';", 0, "", "evrafen")

            ' Supplier-sector accounts take the supplier's cnpj, matched on codigo rather than id.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_financeiro_contas inner join gw_fornecedores on gw_financeiro_contas.codigo_credordevedor = gw_fornecedores.codigo " & vbCrLf & "                set gw_financeiro_contas.cnpj_credordevedor = gw_fornecedores.cnpj where gw_financeiro_contas.codigo_credordevedor = gw_fornecedores.codigo AND gw_financeiro_contas.setor_cadastro='FORNECEDORES';", 0, "", "evrafen")


        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub ModulacaoGerenteVirutalNumeroAberturaCaixa()

        Try

            ' Copies the cash-opening number from the accumulated sale to its manager record;
            ' matching on modulo as well keeps equal order numbers from different modules from
            ' being linked.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_gerente AS gerente  INNER JOIN gw_vendas_acumulado as venda ON gerente.numero_pedido = venda.numero_pedido SET gerente.numero_abertura_caixa = venda.numero_abertura_caixa WHERE gerente.modulo = venda.modulo AND gerente.numero_pedido = venda.numero_pedido;", 0, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

    End Sub


#End Region

End Class
