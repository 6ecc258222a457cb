' Runs the post-update setup for a local installation and declares several Evrafen tables. Each
' table method builds column fragments with CriaQueryProcedure into the shared superQuery string,
' sends the batch with RealizaConecaoMysqlDataTable and then clears it. OperacaoPosUpdate drives
' the other steps in a fixed order: it unpacks zip bundles found beside the executable, fills
' reference tables, installs and starts Windows services, refreshes the IIS-hosted project and
' finally authenticates the licence. Several methods read the PROVEDOR key of the SERVIDOR INI
' section to choose their path, and create utilitarios or cadastro on first use when they are
' Nothing. Progress is reported through _statusTexto, _contadorAtual and the AtualizaStatus event.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports Ionic.Zip
Imports CytaRio
Imports GwEnum.Enuns
Imports GwCadastro

Partial Public Class cls_database

    Public Sub GwNFCeEmissao()
        ' With On Error Resume Next, a failing fragment or send moves on to the next statement, so
        ' superQuery is still cleared at the end and the next table method starts from an empty
        ' string.
        On Error Resume Next
        ' Sets the shared status text before any fragment is built, so progress shows which table
        ' is being processed.
        _statusTexto = "Tabela Gw NFCe..."
        ' Fragments for one table are concatenated and sent in a single call to the Evrafen
        ' database.
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "", TipoCampoTabela.Ignorar, 0, "", False)
        ' Column fragments follow the opening Ignorar call that has an empty column name; each
        ' call appends to superQuery and nothing reaches the database until the send below.
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "contingencia_nfce", TipoCampoTabela.Inteiro, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "contingencia_data", TipoCampoTabela.Data, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "nfce_tentativas", TipoCampoTabela.Caixa, 0, "", False)

        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "email", TipoCampoTabela.Inteiro, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "email_datahora", TipoCampoTabela.Data, 1, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "email_conteudo", TipoCampoTabela.MemoLog, 1, "", False)

        ' The Habilita entry names contingencia_nfce, a column already declared above, and comes
        ' after all the column entries.
        superQuery += utilitarios.CriaQueryProcedure("gw_sat_cupom", "contingencia_nfce", TipoCampoTabela.Habilita, 0, "", False)

        ' The whole accumulated batch goes to the Evrafen database for _idLojaBd through
        ' localConexao in a single call.
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        ' Clearing is required because superQuery is shared class state; without it the next table
        ' method would resend these fragments.
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_bloqueio()
        On Error Resume Next
        _statusTexto = "Tabela gw_financeiro_bloqueio..."
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "", TipoCampoTabela.Ignorar, 0, "", False)
        ' Unlike the other columns, idloja passes the number 0 rather than an empty string as the
        ' fifth argument.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "idloja", TipoCampoTabela.Inteiro, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "excluido", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "mes", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "mes_texto", TipoCampoTabela.Caixa, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "ano", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "codigo_operador", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "nome_operador", TipoCampoTabela.Caixa, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "datahora", TipoCampoTabela.Data, 0, "", False)
        ' The four Primary entries name idloja, excluido, mes and ano, each already declared as a
        ' column above, and they come only after every column entry.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "idloja", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "excluido", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "mes", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_bloqueio", "ano", TipoCampoTabela.Primary, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_financeiro_igpm()
        On Error Resume Next
        _statusTexto = "Tabela gw_financeiro_igpm..."
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "", TipoCampoTabela.Ignorar, 0, "", False)
        ' Follows the same layout as gw_financeiro_bloqueio, but adds the Decimal columns valor
        ' and acumulado and has no mes_texto.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "idloja", TipoCampoTabela.Inteiro, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "excluido", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "mes", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "ano", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "valor", TipoCampoTabela.Decimal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "acumulado", TipoCampoTabela.Decimal, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "codigo_operador", TipoCampoTabela.Inteiro, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "nome_operador", TipoCampoTabela.Caixa, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "datahora", TipoCampoTabela.Data, 0, "", False)
        ' As in gw_financeiro_bloqueio, the Primary entries repeat idloja, excluido, mes and ano
        ' after the columns.
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "idloja", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "excluido", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "mes", TipoCampoTabela.Primary, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_financeiro_igpm", "ano", TipoCampoTabela.Primary, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    Public Sub gw_fiscal()
        On Error Resume Next
        _statusTexto = "Tabela Gw Fiscal..."
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "", TipoCampoTabela.Ignorar, 0, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "exportado", TipoCampoTabela.Inteiro, 1, 0, False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "exportado_datahora", TipoCampoTabela.Data, 0, "", False)
        ' Here the fourth argument is 400, 100 or 10 for the text columns, instead of the 0 or 1
        ' used in the other tables.
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "ocorrencia", TipoCampoTabela.Caixa, 400, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "arquivo_zipado", TipoCampoTabela.Caixa, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "codigo_ocorrencia", TipoCampoTabela.Inteiro, 0, "", False)
        ' idloja_emitente is the only column built with TipoCampoTabela.CaixaAutoIncremento.
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "idloja_emitente", TipoCampoTabela.CaixaAutoIncremento, 10, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "fantasia_emitente", TipoCampoTabela.Caixa, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "razao_emitente", TipoCampoTabela.Caixa, 100, "", False)
        superQuery += utilitarios.CriaQueryProcedure("gw_fiscal", "arquivo_zipado", TipoCampoTabela.Habilita, 0, "", False)
        utilitarios.RealizaConecaoMysqlDataTable(superQuery, localConexao, _idLojaBd, mdl_geral.GwTabelas.Evrafen)
        superQuery = ""
    End Sub

    ''' <summary>
    ''' Creates utilitarios on first use and returns at once when the INI marks the installation as
    ''' PROVEDOR; any error is rethrown as a new exception that carries only the message.
    ''' </summary>
    Public Sub AlteraSenhaBancoDados()
        Try
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            If utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR" Then Exit Sub

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The update copy of GwUpdate.exe is always placed first. The local setup steps run only when
    ''' PROVEDOR is not set. The IIS check and the licence step run in both cases unless the version
    ''' check below returns early. Errors from the steps that rethrow end the run here and are
    ''' rethrown to the caller.
    ''' </summary>
    Public Sub OperacaoPosUpdate()

        Try
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            If IO.File.Exists(Application.StartupPath & "\GwServer\Temp\GwUpdate.exe") Then
                ' The True argument overwrites any GwUpdate.exe already in the startup folder.
                IO.File.Copy(Application.StartupPath & "\GwServer\Temp\GwUpdate.exe", Application.StartupPath & "\GwUpdate.exe", True)
            End If

            If utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR" Then
            Else
                If IO.File.Exists(Application.StartupPath & "\GwVendas.exe") Then
                    Dim versionInfo = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\GwVendas.exe")
                    ' When GwVendas.exe reports exactly this product version, Exit Sub leaves the
                    ' whole method, so the IIS and licence steps below are skipped as well.
                    If versionInfo.ProductVersion = "1.01.0908" Then
                        Exit Sub
                    End If
                End If


                ' Each step raises AtualizaStatus twice with a total of 100: first with 50 before
                ' the work, then with 100 after it.
                RaiseEvent AtualizaStatus(100, 50, "Carregando Logos Boleto...")
                ' Errors here are logged inside CarregaLogosBoletos, so a bad logo bundle does not
                ' stop the steps that follow.
                CarregaLogosBoletos()
                RaiseEvent AtualizaStatus(100, 100, "Carregando Logos Boleto...")

                RaiseEvent AtualizaStatus(100, 50, "Carregando Imagens Cardapio Digital...")
                ' Errors here are rethrown, so a failure ends OperacaoPosUpdate and the remaining
                ' steps do not run.
                CarregaImagensCardapioDigital()
                RaiseEvent AtualizaStatus(100, 100, "Carregando Imagens Cardapio Digital...")


                _contadorAtual += 1
                _statusTexto = "Verificando NCM..."
                RaiseEvent AtualizaStatus(100, 50, "Verificando NCM...")
                Call GravaNCM()
                RaiseEvent AtualizaStatus(100, 100, "Verificando NCM...")


                _contadorAtual += 1
                _statusTexto = "Verificando CFOP..."
                RaiseEvent AtualizaStatus(100, 50, "Verificando CFOP...")
                Call GravaCFOP()
                RaiseEvent AtualizaStatus(100, 100, "Verificando CFOP...")


                ' The CEST stage only advances the counter and sets the text at this point;
                ' GravaCESP itself runs after ServiceInstall at the end of this branch.
                _contadorAtual += 1
                _statusTexto = "Verificando CEST..."

                _contadorAtual += 1
                _statusTexto = "Verificando Código Municipio..."
                RaiseEvent AtualizaStatus(100, 50, "Verificando Código Municipio...")
                Call GravaCodigoMunicipio()
                RaiseEvent AtualizaStatus(100, 100, "Verificando Código Municipio...")


                _statusTexto = "Verificando arquivos Schemas NFCe..."
                RaiseEvent AtualizaStatus(100, 50, "Verificando arquivos Schemas NFCe...")
                Call VerificaArquivoSchemas()
                RaiseEvent AtualizaStatus(100, 100, "Verificando arquivos Schemas NFCe...")

                ' ServiceInstall swallows its own errors, so service problems never stop the run.
                ServiceInstall()
                Call GravaCESP()
            End If

            ' Runs for provider and local installations alike; DoEvents lets the form repaint the
            ' new status text before the IIS work blocks.
            _statusTexto = "Verificando IIS instalado..."
            RaiseEvent AtualizaStatus(100, 50, "Verificando IIS instalado...")
            Application.DoEvents()
            VerificaIIS()
            RaiseEvent AtualizaStatus(100, 100, "Verificando IIS instalado...")

            ' Without the licence file, the authenticator is launched and not waited for. With the
            ' file, the licence is read and authenticated.
            If IO.File.Exists(Application.StartupPath & "\Gwlicenca.gws") = False Then
                If IO.File.Exists(Application.StartupPath & "\GwAutenticador.exe") Then
                    System.Diagnostics.Process.Start(Application.StartupPath & "\GwAutenticador.exe")
                End If
            Else
                Try
                    Dim dadosLicenca As New GwLicenca.Gw.Licenca
                    dadosLicenca.ObterDadosLicenca()
                    ' Uses the first client's letter code and register number; any failure,
                    ' including an empty Cliente list, is logged with a Portuguese message and not
                    ' rethrown.
                    dadosLicenca.SetAutenticacao(dadosLicenca.Cliente(0).DadosFiscais.CodigoLicencaLetras, CStr(dadosLicenca.Cliente(0).DadosFiscais.NumeroCaixa))
                Catch ex As Exception
                    If IsNothing(utilitarios) Then utilitarios = New Funcoes
                    Dim ero As New Exception("Não foi possível autenticar ao finalizar o GeradorBD! " & vbCrLf & ex.ToString)
                    utilitarios.GravaErroGeral(ero, CytaRio.ModuloSistema.Schemas, False)
                End Try
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Installs all three services before starting any of them. Because one Try wraps all six calls
    ''' and its Catch is empty, an exception in one call skips every later call without any report.
    ''' </summary>
    Public Sub ServiceInstall()
        Try
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            utilitarios.ServiceInstall("GwImpressor.exe", "GwImpressor.exe")
            utilitarios.ServiceInstall("GwGerenciadorWeb.exe", "GwGerenciadorWeb.exe")
            utilitarios.ServiceInstall("GwSat.exe", "GwSat.exe")

            utilitarios.ServiceStart("GwImpressor.exe", False)
            utilitarios.ServiceStart("GwGerenciadorWeb.exe", False)
            utilitarios.ServiceStart("GwSat.exe", False)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub VerificaArquivoSchemas()
        Dim zipFile As ZipFile

        Try

            ' Called before extraction so the standard folders exist; unlike its callers, this
            ' method does not create utilitarios first.
            utilitarios.CriaPastaPadraoSistema()

            If IO.File.Exists(Application.StartupPath & "\Schemas.zip") Then

                zipFile = New ZipFile
                zipFile = ZipFile.Read(Application.StartupPath & "\Schemas.zip")
                For Each entrada As ZipEntry In zipFile
                    ' Each entry is extracted into Sat\NFeNFCe\Schemas and replaces existing files
                    ' without prompting.
                    entrada.Extract(Application.StartupPath & "\Sat\NFeNFCe\Schemas", ExtractExistingFileAction.OverwriteSilently)
                Next

                ' Disposing the archive before the delete below releases the handle on
                ' Schemas.zip.
                zipFile.Dispose()
                zipFile = Nothing

                Try
                    ' A failed delete is ignored, so a leftover Schemas.zip is extracted again on
                    ' the next run.
                    IO.File.Delete(Application.StartupPath & "\Schemas.zip")
                Catch ex As Exception
                End Try

            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Sub CarregaImagensCardapioDigital()
        Try
            If IO.File.Exists(Application.StartupPath & "\Cardapio_Digital.zip") Then
                If Directory.Exists(Application.StartupPath & "\Biblioteca") = False Then
                    Directory.CreateDirectory(Application.StartupPath & "\Biblioteca")
                End If

                ' The Using block closes the archive before the delete on the next statement; a
                ' missing Biblioteca folder is created first.
                Using zip As ZipFile = ZipFile.Read(Application.StartupPath & "\Cardapio_Digital.zip")
                    zip.ExtractAll(Application.StartupPath & "\Biblioteca", ExtractExistingFileAction.OverwriteSilently)
                End Using

                ' Deleting the bundle means the images are extracted only once per delivered zip.
                System.IO.File.Delete(Application.StartupPath & "\Cardapio_Digital.zip")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Extracts LogosBoletos.zip into Temp and then deletes it. Unlike the other unpack methods it
    ''' logs errors through GravaErroGeral and does not rethrow, and utilitarios must already exist
    ''' when that log call runs.
    ''' </summary>
    Public Sub CarregaLogosBoletos()
        Dim zipFile As ZipFile
        Try
            If IO.File.Exists(Application.StartupPath & "\LogosBoletos.zip") Then
                If Directory.Exists(Application.StartupPath & "\Temp") = False Then
                    Directory.CreateDirectory(Application.StartupPath & "\Temp")
                End If

                zipFile = ZipFile.Read(Application.StartupPath & "\LogosBoletos.zip")
                For Each entrada As ZipEntry In zipFile
                    entrada.Extract(Application.StartupPath & "\Temp", ExtractExistingFileAction.OverwriteSilently)
                Next

                zipFile.Dispose()
                zipFile = Nothing
                System.IO.File.Delete(Application.StartupPath & "\LogosBoletos.zip")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Schemas, False)
        End Try
    End Sub

    ''' <summary>
    ''' Metodo para verificar IIS instalado e ativado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VerificaIIS()
        Try
            Dim controlador As New ServiceProcess.ServiceController("W3SVC")
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            ' Only starts the W3SVC service when IISRodando reports a status other than Running.
            If IISRodando() <> ServiceProcess.ServiceControllerStatus.Running Then
                _statusTexto = "IIS instalado..."

                Application.DoEvents()

                IISIniciar()
            End If

            _statusTexto = "IIS verificando projeto criado..."
            Application.DoEvents()
            IISVerificaProjetoCriado()

            _statusTexto = "IIS parando..."
            Application.DoEvents()
            ' The service is stopped before DescompactaProjeto writes into GwServer and is started
            ' again afterwards.
            IISParaServico()

            _statusTexto = "IIS instalado arquivos..."
            Application.DoEvents()
            Try
                ' A failed extraction, including a missing GwApiPdv.zip, is logged to logGerador
                ' and the error log, and IIS is still restarted below.
                DescompactaProjeto()
            Catch ex As Exception
                mdl_geral.logGerador += vbCrLf & ex.Message
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Schemas, False)
                _statusTexto = "IIS Erro Tentando Novamente..."
                Application.DoEvents()
            End Try

            _statusTexto = "IIS iniciando..."
            Application.DoEvents()
            IISIniciar()
        Catch ex As Exception
            ' Kept for the message at the end of the run; the licence and later steps still run.
            mdl_geral.logGerador += vbCrLf & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Throws when GwServer\Temp\GwApiPdv.zip is absent. Otherwise each entry is extracted over the
    ''' GwServer folder. The zip is not deleted, so it is extracted again on every run.
    ''' </summary>
    Private Sub DescompactaProjeto()
        Dim zipFile As ZipFile

        Try
            If IO.File.Exists(Application.StartupPath & "\GwServer\Temp\GwApiPdv.zip") = False Then
                Throw New Exception("Arquivo GwApiPdv.zip não existe!")
            End If

            zipFile = ZipFile.Read(Application.StartupPath & "\GwServer\Temp\GwApiPdv.zip")
            For Each entrada As ZipEntry In zipFile
                entrada.Extract(Application.StartupPath & "\GwServer", ExtractExistingFileAction.OverwriteSilently)
            Next

            zipFile.Dispose()
            zipFile = Nothing


        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Any exception raised in the Try only puts its message into the status text; nothing reaches
    ''' OperacaoPosUpdate.
    ''' </summary>
    Private Sub GravaCESP()

        Try

        Catch ex As Exception
            _statusTexto = "Erro ao gravar CEST " & ex.Message
        End Try
    End Sub


    Private Sub GravaNCM()

        Try

        Catch ex As Exception
            _statusTexto = "Erro ao gravar NCM " & ex.Message
        End Try
    End Sub

    Private Sub GravaCodigoMunicipio()

        Try
            ' Creates the cadastro object on first use, the same way utilitarios is created
            ' elsewhere.
            If IsNothing(cadastro) Then cadastro = New Operacoes

            ' The table is refilled only when VerificaSeExisteRegistro reports no existing
            ' records, so reruns leave populated data untouched; errors only update the status
            ' text.
            If cadastro.Produtos.CodigoMunicipio.VerificaSeExisteRegistro() = False Then
                _statusTexto = "Gravando Código Municipio aguarde..."
                cadastro.Produtos.CodigoMunicipio.AtualizaTabelaCfopOnline(True)
            End If

        Catch ex As Exception
            _statusTexto = "Erro ao gravar CODIGO MUNICIPIO " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' As with GravaCESP and GravaNCM, a failure only changes _statusTexto.
    ''' </summary>
    Private Sub GravaCFOP()

        Try

        Catch ex As Exception
            _statusTexto = "Erro ao gravar CFOP " & ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Tabela de GwGeradorBd para criar banco de dados
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CriaBancoDadosGw()
        Try
            ' Connects to localhost unless the INI marks the installation as PROVEDOR, in which
            ' case utilitarios.NomeServidor is used. The port comes from the INI and defaults to
            ' 3306.
            Dim servidor As String = "localhost"
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            Dim porta As String = utilitarios.LeArquivoINI("", "SERVIDOR", "PORTA", "3306")

            If utilitarios.LeArquivoINI("", "SERVIDOR", "PROVEDOR", "") = "PROVEDOR" Then
                servidor = utilitarios.NomeServidor
            End If

            ' The connection string names no database, so the connection can open before the
            ' evrafen database exists.
            conn = New MySqlConnection("server=" & servidor & ";user=" & utilitarios.UsuarioMysql & ";port=" & porta & ";password=" & utilitarios.SenhaMysql & ";")
            conn.Open()
            ' The database name is evrafen followed by the store id, with backticks doubled so
            ' the id stays inside the quoted name; an id of 12 gives `evrafen12`. IF NOT EXISTS
            ' makes a rerun leave an existing database as it is.
            cmd = New MySqlCommand("CREATE DATABASE IF NOT EXISTS `evrafen" & Replace(_idLojaBd, "`", "``") & "`;", conn)
            cmd.ExecuteNonQuery()
            conn.Close()
            conn = Nothing

        Catch ex As Exception
            ' Closes a connection left open by a failed command, then rethrows a new exception
            ' that carries only the message.
            If Not IsNothing(conn) Then conn.Close()
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
