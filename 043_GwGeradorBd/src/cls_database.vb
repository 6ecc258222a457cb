' Builds or upgrades the MySQL database through a fixed sequence of steps, all run through the
' shared CytaRio.Funcoes helper, while reporting progress to the caller. CriaBancoDados is the
' entry point. It reads the server configuration, chooses the storage engine, then creates the
' database, tables, procedures and fields, a read-only reporting user, post-update work and a
' password check. Last come the optional modulation steps and a Node.js notification service
' install. The INI value SERVIDOR/PROVEDOR equal to "PROVEDOR" switches the engine to InnoDB and
' skips Modulacao and InstallNode. Progress flows out through the AtualizaStatus event and the
' StatusTexto and ContadorAtual properties.
Imports System.Data.Common
Imports GwEnum
Imports MySql.Data.MySqlClient

Partial Public Class cls_database

    Private utilitarios As New CytaRio.Funcoes
    Private cadastro As GwCadastro.Operacoes
    Private conn As MySql.Data.MySqlClient.MySqlConnection
    Private cmd As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Connection type held by the class; ConfigModeloBancoDados replaces it with LocalComLoja when
    ''' the INI provider value is "PROVEDOR".
    ''' </summary>
    Dim localConexao As CytaRio.TipoConexaoBancoDados = 1
    Dim superQuery As String = ""

    Private _idLojaBd As String
    Private _contadorMaximo As Int32
    Private _contadorAtual As Int32
    Private _statusTexto As String
    Private _modeloBancoDados As String
    ''' <summary>
    ''' Collects error messages from InstallNode, each new message placed in front of the earlier
    ''' ones.
    ''' </summary>
    Private _ocorrencia As String

    ''' <summary>
    ''' CriaBancoDados raises this twice around each step: first with 100 and 50, then with 100 and
    ''' 100, both times with the same text.
    ''' </summary>
    Public Event AtualizaStatus As AtualizaStatusEventHandler

    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property ModeloBancoDados As String
        Get
            Return _modeloBancoDados
        End Get
        Set(value As String)
            _modeloBancoDados = value
        End Set
    End Property

    Public Property StatusTexto As String
        Get
            Return _statusTexto
        End Get
        Set(value As String)
            _statusTexto = value
        End Set
    End Property

    Public Property ContadorAtual As Int32
        Get
            Return _contadorAtual
        End Get
        Set(value As Int32)
            _contadorAtual = value
        End Set
    End Property

    Public Property ContadorMaximo As Int32
        Get
            Return _contadorMaximo
        End Get
        Set(value As Int32)
            _contadorMaximo = value
        End Set
    End Property

    Public Property IdLojaBd As String
        Get
            Return _idLojaBd
        End Get
        Set(value As String)
            _idLojaBd = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the server configuration up front. Any failure is rethrown as a new Exception carrying
    ''' only the original message, so the stack trace and exception type are lost.
    ''' </summary>
    Public Sub New()
        Try
            _statusTexto = "Iniciando..."
            utilitarios.ObterConfigServidor()

            ' ContadorMaximo is 7, and CriaBancoDados raises ContadorAtual at four points, so
            ' callers can show step progress against this maximum.
            _contadorMaximo = 7
            _contadorAtual = 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the engine choice must be made before tables are created, and the
    ''' ADD_USER procedure must exist before CriarUsuarioBi calls it. Any failure stops the sequence
    ''' and is rethrown with its message only.
    ''' </summary>
    Public Sub CriaBancoDados()
        Try
            RaiseEvent AtualizaStatus(100, 50, "Obtendo configuração do Servidor...")
            utilitarios.ObterConfigServidor()
            RaiseEvent AtualizaStatus(100, 100, "Obtendo configuração do Servidor...")

            RaiseEvent AtualizaStatus(100, 50, "Configurando modelo do banco de dados...")
            ConfigModeloBancoDados()
            RaiseEvent AtualizaStatus(100, 100, "Configurando modelo do banco de dados...")

            ' Each increment marks one finished stage for progress display, independent of the
            ' AtualizaStatus percentages.
            Me._contadorAtual += 1
            _statusTexto = "Criando banco de dados aguarde..."
            RaiseEvent AtualizaStatus(100, 50, "Criando banco de dados aguarde...")
            CriaBancoDadosGw()
            RaiseEvent AtualizaStatus(100, 100, "Criando banco de dados aguarde...")

            Me._contadorAtual += 1
            _statusTexto = "Criando tabelas aguarde..."
            RaiseEvent AtualizaStatus(100, 50, "Criando tabelas aguarde...")
            TabelasPadrao()
            RaiseEvent AtualizaStatus(100, 100, "Criando tabelas aguarde...")

            _statusTexto = "Criando procedures aguarde..."
            RaiseEvent AtualizaStatus(100, 50, "Criando procedures aguarde...")
            ' Installs the helper procedures on the "evrafen" schema; CriarUsuarioBi depends on
            ' the user procedure created here.
            utilitarios.SetProcedureAddColumn("evrafen")
            utilitarios.SetProcedureAddIndex("evrafen")
            utilitarios.SetProcedureAddUser()
            RaiseEvent AtualizaStatus(100, 100, "Criando procedures aguarde...")

            ' These two steps raise no status events and do not change the counter.
            NovasTabelasCampos()
            CamposUsados()

            Me._contadorAtual += 1
            _statusTexto = "Operação pós update..."
            RaiseEvent AtualizaStatus(100, 50, "Criando Usuário BI...")
            CriarUsuarioBi()
            RaiseEvent AtualizaStatus(100, 100, "Criando Usuário BI...")
            OperacaoPosUpdate()
            RaiseEvent AtualizaStatus(100, 100, "Operação pós update...")

            Me._contadorAtual += 1
            _statusTexto = "Verificando chave bd..."
            RaiseEvent AtualizaStatus(100, 50, "Verificando chave bd...")
            AlteraSenhaBancoDados()
            RaiseEvent AtualizaStatus(100, 100, "Verificando chave bd...")

            ' Modulation only runs when the INI value read for SERVIDOR/PROVEDOR differs from
            ' "PROVEDOR".
            If (utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") <> "PROVEDOR") Then
                RaiseEvent AtualizaStatus(100, 50, "Executando modulação...")
                Modulacao()
                RaiseEvent AtualizaStatus(100, 100, "Executando modulação...")
            End If

            RaiseEvent AtualizaStatus(100, 50, "Configurando parametros do banco...")
            ConvertTableInnoDb()
            InstallNode()
            RaiseEvent AtualizaStatus(100, 100, "Configurando parametros do banco...")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the module-specific data steps in order. An exception in one step skips the steps after
    ''' it, and it is logged instead of rethrown, so CriaBancoDados carries on.
    ''' </summary>
    Public Sub Modulacao()
        Try
            'Crédito
            ModulacaoCreditosPenduraCaixaDetalha()

            'Financeiro
            ModulacaoFinanceiroContasCNPJCredroDevedor()

            'Gerente virtual
            ModulacaoGerenteVirutalNumeroAberturaCaixa()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.communicate, False)
        End Try
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a failing statement does not stop the following ones and no error
    ''' reaches the caller. The user is created through the ADD_USER procedure, then given SELECT on
    ''' four sales and cash tables from any host ('%').
    ''' </summary>
    Public Sub CriarUsuarioBi()
        On Error Resume Next
        utilitarios.RealizaConecaoMysqlDataTable("CALL ADD_USER('bi','<BI_PASSWORD>')", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")

        utilitarios.RealizaConecaoMysqlDataTable("GRANT SELECT ON evrafen.gw_vendas TO `bi`@`%`;", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")
        utilitarios.RealizaConecaoMysqlDataTable("GRANT SELECT ON evrafen.gw_vendas_acumulado TO `bi`@`%`;", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")
        utilitarios.RealizaConecaoMysqlDataTable("GRANT SELECT ON evrafen.gw_caixa_detalha TO `bi`@`%`;", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")
        utilitarios.RealizaConecaoMysqlDataTable("GRANT SELECT ON evrafen.gw_caixa_detalha_acumulado TO `bi`@`%`;", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")
        ' Reloads the grant tables so the new privileges apply.
        utilitarios.RealizaConecaoMysqlDataTable("FLUSH PRIVILEGES;", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")

    End Sub

    ''' <summary>
    ''' Installs Node.js when it is missing, deploys the notification package and installs its
    ''' service. It does nothing for the new system version or in provider mode. Partial failures in
    ''' unpacking or service setup are recorded in Ocorrencia rather than stopping the method.
    ''' </summary>
    Public Sub InstallNode()
        Try
            If (utilitarios.VerificaVersaoNovaAntiga = Enuns.VersaoSistemaEnum.Nova) Then Exit Sub
            If (utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR") Then Exit Sub

            Dim existeNode As Boolean = False
            Dim existeServico As Boolean = False

            _statusTexto = "Checando dependência..."
            ' Node.js counts as present only if "node --version" starts and writes something to
            ' standard output. A start failure, for example when the executable is not found,
            ' lands in the Catch and counts as absent.
            Try
                Dim custom As String
                Using p As New Process()

                Dim psi As New ProcessStartInfo("node", "--version")
                psi.UseShellExecute = False
                psi.RedirectStandardOutput = True

                p.StartInfo = psi
                p.Start()
                Using sout As IO.StreamReader = p.StandardOutput
                    custom = sout.ReadToEnd()
                End Using
                p.WaitForExit()
                End Using

                existeNode = True
                If (String.IsNullOrEmpty(custom)) Then
                    existeNode = False
                End If
            Catch ex As Exception
                existeNode = False
            End Try

            Dim processos As Process() = Process.GetProcessesByName("gwnotificacao")
            'Checa serviço
            For Each proc As Process In processos
                existeServico = True
                Exit For
            Next

            If (existeNode = False) Then
                _statusTexto = "Download da dependência..."
                ' A GUID in the file name gives each download a unique temp path, so an earlier
                ' file is never reused. The Windows XP check picks a different installer.
                Dim arquivoMsi As String = IO.Path.Combine(IO.Path.GetTempPath(), "node_" & Guid.NewGuid().ToString("N") & ".msi")
                If (utilitarios.SistemaOperacional = Enuns.OperatingSystems.winXP) Then
                    utilitarios.DownLoadArquivo("https://downloads.example/download/nodeWin7.msi", arquivoMsi)
                Else
                    utilitarios.DownLoadArquivo("https://downloads.example/download/node.msi", arquivoMsi)
                End If

                _statusTexto = "Instalação da dependência..."
                Dim inst As New System.Diagnostics.Process
                inst.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                inst.StartInfo.CreateNoWindow = True
                inst.StartInfo.FileName = "C:\Windows\System32\msiexec.exe"
                ' msiexec is called with /passive /qn /norestart so it installs without prompts
                ' and without rebooting. WaitForExit blocks until the install ends, so the later
                ' service steps see the installed runtime.
                inst.StartInfo.Arguments = "/i """ & arquivoMsi & """ /passive /qn /norestart"
                inst.Start()
                inst.WaitForExit()
                inst.Dispose()
            End If

            If (Not IO.Directory.Exists(Application.StartupPath & "\GwServer\GwNotificacao")) Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\GwServer\GwNotificacao")
            End If

            ' The package is unpacked only when the zip exists. The service is stopped first,
            ' followed by a one-second pause, so its files can be overwritten; it is then
            ' restarted.
            If (IO.File.Exists(Application.StartupPath & "\GwServer\Temp\socketio-node.zip")) Then
                Try
                    utilitarios.ServiceStop("fenritixnotificaes", True)
                    Threading.Thread.Sleep(1000)
                    utilitarios.DescompactaArquivoZip(Application.StartupPath & "\GwServer\Temp\socketio-node.zip", Application.StartupPath & "\GwServer\GwNotificacao")
                    utilitarios.ServiceStart("fenritixnotificaes", True)
                Catch ex As Exception
                    _ocorrencia = ex.Message & _ocorrencia
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.communicate, False)
                End Try
            End If

            ' A failure installing the service is added to Ocorrencia but not logged, and the
            ' method goes on.
            Try
                _statusTexto = "Instalando dependência \ serviço..."
                utilitarios.InstalacaoServicoNotificacao()
            Catch ex As Exception
                _ocorrencia = ex.Message & _ocorrencia
            End Try

            ' The restart and firewall warning appears only on Windows XP, and only when Node.js
            ' was just installed.
            If (existeNode = False) Then
                If (utilitarios.SistemaOperacional = Enuns.OperatingSystems.winXP) Then
                    MessageBox.Show("Dependência instalada, necessário reiniciar esta estação para que o serviço funcione!" & vbCrLf & "Necessário liberar a porta 3000 no seu firewall", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ConvertTableInnoDb()
        Try
            Dim dt As New DataTable

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In provider mode the table option text is empty and the helper's engine is set to InnoDB;
    ''' otherwise the option text is "ENGINE=MyISAM".
    ''' </summary>
    Public Sub ConfigModeloBancoDados()
        Try
            If (utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR") Then
                _modeloBancoDados = ""
                utilitarios.EngineBD = "INNODB"
                localConexao = CytaRio.TipoConexaoBancoDados.LocalComLoja
            Else
                _modeloBancoDados = "ENGINE=MyISAM"
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Assigns a starting ordem_titulo to each store's add-on categories, but only for stores whose
    ''' rows all still have 9999. A store where any row has another value is left untouched.
    ''' </summary>
    Public Sub GravarPreOrdenacaoAdicionais()
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_adicionais_ecommerce", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")

            ' Distinct idloja values as integers; an empty table gives an empty array and nothing
            ' is updated.
            Dim var = (From dr In dt.Select()
                       Group dr By loja = dr("idloja") Into g = Group
                       Select CInt(loja)).ToArray

            For Each itm In var
                Dim rows As Integer = dt.Select("idloja=" & itm).Length
                Dim preOrdenado As Integer = dt.Select("ordem_titulo=9999 and idloja=" & itm).Length
                ' Example: store 3 has 5 rows and all 5 have ordem_titulo=9999, so rows =
                ' preOrdenado = 5 and the store is processed. If only 4 of the 5 rows have 9999,
                ' the store is skipped.
                If (rows = preOrdenado) Then

                    ' Distinct category names for the store, sorted, so each name's list position
                    ' becomes its order number.
                    Dim categorias = (From dr In dt.Select("idloja=" & itm)
                                      Group dr By titulo = dr("categoria_nome") Into g = Group
                                      Order By titulo Select CStr(titulo)).ToList


                    For Each i As String In categorias
                        ' The names are distinct, so IndexOf gives the loop position. For example,
                        ' sorted ["Bebidas","Molhos"] gives Bebidas 0 and Molhos 1.
                        Dim index As Integer = categorias.IndexOf(i)

                        ' This updates every row of that store with that category name at once.
                        ' The name is escaped with MySqlHelper.EscapeString before it goes into
                        ' the SQL text.
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_adicionais_ecommerce" &
                                                                 " SET ordem_titulo=" & index &
                                                                 " WHERE idloja=" & itm &
                                                                 " AND categoria_nome='" & MySqlHelper.EscapeString(i) & "'", CytaRio.TipoConexaoBancoDados.LocalComLoja, "", "evrafen")

                    Next
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub GravarPreOrdenacaoObrigatorios()
        Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
