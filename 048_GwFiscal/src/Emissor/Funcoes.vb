' Runs background and on-demand fiscal document work for a store. It reprocesses NFC-e receipts
' left offline or failed, issues monthly NFS-e notes for maintenance customers, stores default
' referenced-tax settings, and cancels, deletes or merges NFS-e documents. Every public routine
' calls Inicializar first, which lazily builds the shared database helper, licence, configuration
' and NFS-e objects that later steps read, such as licenca.Cliente(0) and NFSe. NFC-e work goes
' through one reused ACBrNFe instance, dfeCupom: the stored XML is downloaded, reloaded, sent, and
' the outcome is written back through FiscalGravaDadosFiscal. SQL is built by concatenation, and
' text values pass through EscaparTextoSql.
Imports System.IO
Imports ACBrLib.Core
Imports ACBrLib.Core.DFe
Imports ACBrLib.Core.NFe
Imports ACBrLib.NFe
Imports DFe.Classes.Flags
Imports GwEnum.Enuns
Imports GwLicenca.Gw
Imports CytaRio
Imports DFe.Classes
Imports GwCadastro
Imports GwCadastro.GerenciadorCadastro
Imports System.Windows.Forms

Namespace Emissor
    Partial Public Class Funcoes
        Public Ecf As New cls_ecf
        Public Sat As New cls_fiscal_sat
        Public Configuracao As New cls_fiscal_configuracao
        Public NFCe As New cls_nfce
        Public NFSe As cls_nfse
        Private DFe As cls_dfe_acbr
        Public GerenciadorSat As New cls_comunicacao
        Public configuracaoDll As New MireVel.Configuracao.Funcoes
        Public DadosCupomFiscal As New cls_dados_cupom_fiscal
        ''' <summary>
        ''' Created once from the first resent receipt and reused afterwards; NFCeCupomOffLine
        ''' overwrites its _nota before each TratamentoNFe call.
        ''' </summary>
        Private procNota As cls_dfe_acbr
        ''' <summary>
        ''' Created lazily with empty arguments and shared by NFCeCupomOffLine and NFCeErroConexao.
        ''' Each call replaces its loaded note list.
        ''' </summary>
        Private dfeCupom As ACBrLib.NFe.ACBrNFe
        Public caminhoXmlNFe As String = ""
#Region "Variaveis Inicializacao"
        Private _icmsDebito As Decimal = 0D
        Private _vIpi As Decimal = 0D
        Private _ocorrencia As String
        Private _bcIcms As Decimal = 0D
        Private _bcIPI As Decimal = 0D
        Private _bcPIS As Decimal = 0D
        Private _bcCofins As Decimal = 0D
        Private cadastro As Operacoes
        Private utilitarios As CytaRio.Funcoes
        Private licenca As Licenca
        Private _respostaDfe As retornoDFe
        ''' <summary>
        ''' Store id used by the SQL filters in NFCeCupomOffLine and by the first Inicializar call.
        ''' Set it before that first call, because the licence is tied to a store only once.
        ''' </summary>
        Private _idLoja As Long
        Private TipoNota As GwEnum.Enuns.TipoNotaNfe


        Public Property IdLoja As Long
            Get
                Return _idLoja
            End Get
            Set(value As Long)
                _idLoja = value
            End Set
        End Property


        Public Property RespostaDfe As retornoDFe
            Get
                Return _respostaDfe
            End Get
            Set(ByVal value As retornoDFe)
                _respostaDfe = value
            End Set
        End Property

        Public Property Ocorrencia As String
            Get
                Return _ocorrencia
            End Get
            Set(ByVal value As String)
                _ocorrencia = value
            End Set
        End Property
#End Region

#Region "Metodos Inicializacao"
        ''' <summary>
        ''' Builds each dependency only when it is still Nothing, so later calls cost little and
        ''' never reload. The licence is switched to _idLoja only when the licence is first created
        ''' and _idLoja is above zero. The NFS-e object needs the licence, so it has to be built
        ''' after it. Exceptions are rethrown to the caller.
        ''' </summary>
        Public Sub Inicializar()
            Try
                If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
                'Obtendo informacoes do servidor de bancos de dados
                If IsNothing(utilitarios) Then
                    utilitarios = New CytaRio.Funcoes
                    utilitarios.ObterConfigServidor()
                    utilitarios.ObterVersaoSistema()
                End If
                'Verificando se Existe Licenca Ativa
                If IsNothing(licenca) Then
                    licenca = New GwLicenca.Gw.Licenca
                    licenca.ObterDadosLicenca()
                    If _idLoja > 0 Then licenca.AlteraDadosEmpresa(CInt(_idLoja))
                End If

                ' configuracaoDll is created at declaration, so this branch runs only if the field
                ' was set to Nothing. Callers that need fresh settings call ObterConfiguracao
                ' themselves.
                If IsNothing(configuracaoDll) Then
                    configuracaoDll = New MireVel.Configuracao.Funcoes
                    configuracaoDll.ObterConfiguracao(0)
                End If

                ' The default NFS-e object uses the first licensed client's store and an empty ini
                ' name. NFSeCancelamento replaces it with a per-call instance.
                If IsNothing(NFSe) Then NFSe = New cls_nfse(New cls_fiscal_parametro With {.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja}, "")
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
#End Region

#Region "Rotinas Cupom Fiscal"
        ''' <summary>
        ''' Polling loop that never returns normally. Every two minutes it reads this store's NFC-e
        ''' rows in OFF_LINE, CONEXAO or REJEICAO status, newest first, and sends each row to the
        ''' matching handler. Errors from a single row, or from the query, are logged and the loop
        ''' continues. Only a failure in Inicializar or ObterConfiguracao escapes to the caller.
        ''' </summary>
        Public Sub NFCeCupomPendente(idLoja As Integer)
            Try
                _idLoja = idLoja
                Inicializar()
                ' Reloads configuration on every start, because Inicializar does not reload the
                ' configuration object that already exists.
                configuracaoDll.ObterConfiguracao(0)
                While True
                    Try
                        Dim tabelaFiscal As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from " +
                                                                                                 "gw_fiscal where " +
                                                                                                 "idloja='" & idLoja & "' and emissor='NFCE' and status='OFF_LINE' " +
                                                                                                 "or (idloja='" & idLoja & "' and emissor='NFCE' and status='CONEXAO') " +
                                                                                                 "or (idloja='" & idLoja & "' and emissor='NFCE' and status='REJEICAO') " +
                                                                                                 "order by id desc", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                        If tabelaFiscal.Rows.Count > 0 Then
                            For i As Integer = 0 To tabelaFiscal.Rows.Count - 1
                                Try
                                    ' Lets the UI thread process messages between rows, since this
                                    ' loop blocks the thread that calls it.
                                    Application.DoEvents()
                                    Select Case tabelaFiscal.Rows(i).Item("status")
                                        Case "OFF_LINE"
                                            ' Keys are stored with the "NFe" prefix, so it is
                                            ' stripped to get the bare access key that Consultar
                                            ' and the later updates expect. Rows that are still
                                            ' offline are re-sent as system operator 9999.
                                            NFCeCupomOffLine(tabelaFiscal.Rows(i).Item("id"), tabelaFiscal.Rows(i).Item("chave_nfe_nfce").ToString.Replace("NFe", ""), tabelaFiscal.Rows(i).Item("caminho_servidor"), tabelaFiscal.Rows(i).Item("numero_pedido"), tabelaFiscal.Rows(i).Item("numero_serie"), tabelaFiscal.Rows(i).Item("numero_cupom"), 9999, "USUARIO SISTEMA GW")
                                        Case "CONEXAO", "REJEICAO"
                                            ' Connection-lost and rejected rows share one handler,
                                            ' which either cancels the note or voids its number.
                                            NFCeErroConexao(tabelaFiscal.Rows(i).Item("id"), tabelaFiscal.Rows(i).Item("chave_nfe_nfce").ToString.Replace("NFe", ""), tabelaFiscal.Rows(i).Item("numero_pedido"), "PERDA DE CONEXAO COM A INTERNET", tabelaFiscal.Rows(i).Item("numero_serie"), tabelaFiscal.Rows(i).Item("numero_cupom"), 9999, "USUARIO SISTEMA GW")
                                    End Select
                                Catch ex As Exception
                                    utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, False)
                                End Try
                            Next
                        End If
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, False)
                    End Try
                    ' 120000 ms, so each full pass over pending rows runs two minutes after the
                    ' previous one finished.
                    Threading.Thread.Sleep(120000)
                End While
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Re-sends an offline NFC-e. The note is queried first. Status 100 (authorized) only
        ''' records the row as AUTORIZADO. Any other status downloads the stored XML from the server
        ''' into Temp, reloads it as an NFC-e and sends it. The row's key is updated and the result
        ''' is recorded as AUTORIZADO once TratamentoNFe returns without throwing.
        ''' </summary>
        Private Sub NFCeCupomOffLine(idLinha As Integer, chave As String, caminhoaArquivo As String, numeroPedido As Integer, serie As Integer, nNF As Integer, codigoOperador As Integer, nomeOperador As String)
            Try
                If IsNothing(dfeCupom) Then dfeCupom = New ACBrLib.NFe.ACBrNFe("", "")
                Dim respostaConsulta = dfeCupom.Consultar(chave, False)
                If respostaConsulta.CStat <> 100 Then
                    ' Deletes any earlier copy first, so CarregarXML always reads the file just
                    ' downloaded for this key.
                    If File.Exists(Application.StartupPath & "\Temp\" & chave & "-nfe.xml") Then File.Delete(Application.StartupPath & "\Temp\" & chave & "-nfe.xml")
                    UtilitariosGlobal.ObterConfigServidor()
                    UtilitariosGlobal.DownLoadArquivo(UtilitariosGlobal.CaminhoCompletoServidorWamp + caminhoaArquivo, Application.StartupPath & "\Temp\" & chave & "-nfe.xml")
                    dfeCupom.CarregarXML(Application.StartupPath & "\Temp\" & chave & "-nfe.xml")
                    ' Forces the model to NFC-e whatever the stored XML says, before the note is
                    ' reloaded and sent.
                    dfeCupom.ObterNFe(0).Identificacao.modelo = ModeloNFe.moNFCe
                    ' SC issuers are sent synchronously and all other states asynchronously. The
                    ' same flag is then passed to Enviar and TratamentoNFe so both treat the
                    ' response alike.
                    If dfeCupom.ObterNFe(0).Emitente.UF = "SC" Then
                        configuracaoDll.Geral.NfeAssincrono = False
                    Else
                        configuracaoDll.Geral.NfeAssincrono = True
                    End If
                    ' Taking the note out, clearing the list and loading it again rebuilds the
                    ' note inside the library. It is read back afterwards because its InfNFe.ID
                    ' can differ from the old key.
                    Dim notaFiscal = dfeCupom.ObterNFe(0)
                    dfeCupom.LimparLista()
                    dfeCupom.CarregarNFe(notaFiscal)
                    notaFiscal = dfeCupom.ObterNFe(0)
                    ' Moves the gw_fiscal row from the old key to the rebuilt key before sending.
                    ' The local chave then follows it, so the final status record finds the row.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set chave_nfe_nfce='" + EscaparTextoSql(notaFiscal.InfNFe.ID.Replace("NFe", "")) + "' where idloja='" & _idLoja & "' and chave_nfe_nfce='" & EscaparTextoSql(chave) & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                    chave = notaFiscal.InfNFe.ID.Replace("NFe", "")
                    Dim respostaEmissao As ACBrLib.Core.DFe.EnvioRetornoResposta = dfeCupom.Enviar(0, False, configuracaoDll.Geral.NfeAssincrono, False)
                    If IsNothing(procNota) Then procNota = New cls_dfe_acbr(_idLoja, dfeCupom.ObterNFe(0))
                    procNota._nota = dfeCupom.ObterNFe(0)
                    procNota.TratamentoNFe(respostaEmissao, configuracaoDll.Geral.NfeAssincrono)
                    utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, chave, 9999, "USUARIO MASTER", StatusOperacaoEnum.AUTORIZADO, "")
                Else
                    utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, chave, 0, "", StatusOperacaoEnum.AUTORIZADO, "")
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Handles NFC-e rows that lost connection or were rejected. A note that the authority
        ''' reports as authorized (CStat 100) is cancelled for its order. Any other result voids the
        ''' single number nNF..nNF in the series. The row is then recorded as INUTILIZADO, or as
        ''' REJEICAO with the library's message. Any exception is also recorded as REJEICAO and then
        ''' rethrown to the polling loop.
        ''' </summary>
        Private Sub NFCeErroConexao(idLinha As Integer, chave As String, numeroPedido As Integer, motivo As String, serie As Integer, nNF As Integer, codigoOperador As Integer, nomeOperador As String)
            Dim mensagemOcorrencia As String = ""
            Dim respostaConsulta As New ConsultaNFeResposta
            Try
                If IsNothing(dfeCupom) Then dfeCupom = New ACBrLib.NFe.ACBrNFe("", "")
                ' Only a 44-character access key is queried. With any other length the new,
                ' unqueried response object decides the branch, so cancellation is chosen only if
                ' its CStat is 100.
                If chave.Length = 44 Then
                    respostaConsulta = dfeCupom.Consultar(chave, False)
                End If
                If respostaConsulta.CStat = 100 Then
                    CancelamentoCupomFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, numeroPedido, motivo, codigoOperador, nomeOperador, "")
                Else
                    If IsNothing(NFCe) Then NFCe = New cls_nfce
                    ' Voiding is attributed to operator 9999, whatever operator values the caller
                    ' passed in.
                    With NFCe : .CodigoOperador = 9999 : .NomeOperador = "GERENCIADOR WEB" : End With
                    If NFCe.InutilizacaoNumeracao(serie, nNF, nNF, "PERDA DE CONEXAO COM A INTERNET OU DADOS FISCAIS INCORRETOS", TipoEmissorSistema.NFCE, False) Then
                        utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, chave, 0, mensagemOcorrencia, StatusOperacaoEnum.INUTILIZADO, NFCe.CaminhoArquivoServidor)
                    Else
                        ' Messages are cut to their first 99 characters before storing. For
                        ' example, a 150-character message keeps characters 0 to 98.
                        If NFCe.Ocorrencia.Length > 99 Then
                            mensagemOcorrencia = NFCe.Ocorrencia.Substring(0, 99)
                        Else
                            mensagemOcorrencia = NFCe.Ocorrencia
                        End If
                        utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, chave, 0, mensagemOcorrencia, StatusOperacaoEnum.REJEICAO, "")
                    End If
                End If
            Catch ex As Exception
                If ex.Message.Length > 99 Then
                    mensagemOcorrencia = ex.Message.Substring(0, 99)
                Else
                    mensagemOcorrencia = ex.Message
                End If
                ' The failure is recorded before rethrowing, so the row leaves its previous status
                ' even though the caller only logs the exception.
                utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, chave, 0, mensagemOcorrencia, StatusOperacaoEnum.REJEICAO, "")
                Throw ex
            End Try

        End Sub

#End Region

#Region "Rotinas NFSe"
        ''' <summary>
        ''' Monthly NFS-e run for maintenance customers flagged for NFS-e generation. Each customer
        ''' that has no note yet for the month must have exactly one uncompensated maintenance
        ''' credit dated on the first day of the month. The note is saved from that entry, issued
        ''' through EmitirCupom and e-mailed. Per-customer failures are logged, and the loop moves
        ''' on to the next customer.
        ''' </summary>
        Public Sub EmissaoNotaManutencao(idLoja As Integer, dataBase As Date, codigoOperador As Integer, nomeOperador As String)
            Try
                Dim excessao As Boolean = False
                Dim idFinanceiro As Integer = 0
                ' Builds the first day of dataBase's month from text, e.g. month 3 of year Y gives
                ' "01/3/Y". This must match the data_emissao of the generated maintenance entry.
                Dim dataBaseInicial As Date = "01/" & dataBase.Month & "/" & dataBase.Year
                Inicializar()
                ' Does nothing before 01:00 of the current day.
                If Date.Now < CDate(Date.Now.Date & " 01:00:00") Then Exit Sub
                'Definindo os codigo_cliente que deverao ter cupons emitidos
                Dim tabelaManutecao As DataTable = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_sistema_manutencao where desativado=0 And cobrar=1 And excluido=0 And emissao_nfse_geracao=1", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If tabelaManutecao.Rows.Count > 0 Then
                    For i As Integer = 0 To tabelaManutecao.Rows.Count - 1
                        Try
                            Application.DoEvents()
                            If NFSeVerificaNotaEmitida(idLoja, dataBase, tabelaManutecao.Rows(i).Item("codigo_cliente")) = False Then
                                ' Waits two seconds between customers that still need a note.
                                System.Threading.Thread.Sleep(2000)
                                Application.DoEvents()
                                Dim tabelaContas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_financeiro_contas where excluido=0 And idloja='" & idLoja & "' and setor_financeiro='CREDITO' and codigo_credordevedor='" & tabelaManutecao.Rows(i).Item("codigo_cliente") & "' and compensado=0 " +
                                                                            "and manutencao_gw=1 and data_emissao='" & utilitarios.FormataDataMysql(dataBaseInicial) & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen") 'Verificando se existe alguma conta de manutencao gerada ainda para essa competencia
                                ' Zero rows means the month's entry was never generated. More than
                                ' one row is also refused. Both raise an exception that is logged,
                                ' and that customer's flag is left unchanged.
                                If tabelaContas.Rows.Count = 1 Then
                                    Dim numeroPedido = NFSeGravar(idLoja, codigoOperador, nomeOperador, 0, 0, 0, dataBase, tabelaManutecao.Rows(i).Item("codigo_cliente"), tabelaManutecao.Rows(i).Item("emissao_nfse_codigo_servico"), tabelaContas.Rows(0).Item("obs"), tabelaContas.Rows(0).Item("liquido"), SetorReferencia.MANUTENCAO_GW, dataBase)
                                    If numeroPedido > 0 Then 'Grava a nfse
                                        Dim parametro As New cls_fiscal_parametro
                                        With parametro
                                            .CodigoOperador = codigoOperador
                                            .NomeOperador = nomeOperador
                                            .IdLoja = idLoja
                                            .Modulo = ModuloVenda.NFS
                                            .NfeNumero = NFSe.NumerRps
                                            ' Reads the RPS number and series from the shared NFSe
                                            ' object after NFSeGravar, so the parameter carries
                                            ' the values held for the note just saved.
                                            .NfeSerie = NFSe.NumSerie
                                            .NumeroPedido = numeroPedido
                                            .ModuloFiscal = TipoEmissorSistema.NFS
                                        End With
                                        EmitirCupom(parametro)
                                        ' A failed e-mail is logged on its own and does not set
                                        ' excessao, so the note still counts as done.
                                        Try
                                            EnviaEmail(idLoja, numeroPedido, codigoOperador, nomeOperador, True)
                                        Catch ex As Exception
                                            utilitarios.GravaErroGeral(ex, ModuloSistema.FISCAL, False)
                                        End Try

                                    Else
                                        excessao = True
                                        Throw New Exception("Cliente: " & tabelaManutecao.Rows(i).Item("codigo_cliente") & " não foi possível gravar a nfse!")
                                    End If
                                Else
                                    excessao = True
                                    Throw New Exception("Cliente: " & tabelaManutecao.Rows(i).Item("codigo_cliente") & " conta não foi gerada!")
                                End If
                            End If
                        Catch ex As Exception
                            excessao = True
                            utilitarios.GravaErroGeral(ex, ModuloSistema.UTILITARIOS, False)
                        End Try
                        Try
                            ' Clears nfse_gerado only when this customer raised no exception,
                            ' including customers skipped because a note already existed. The flag
                            ' is then reset so the next customer starts clean.
                            If Not excessao Then utilitarios.RealizaConecaoMysqlDataTable("update gw_sistema_manutencao set nfse_gerado=0 where id='" & tabelaManutecao.Rows(i).Item("id") & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                            excessao = False
                        Catch ex As Exception
                            utilitarios.GravaErroGeral(ex, ModuloSistema.UTILITARIOS, False)
                        End Try
                    Next
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
#End Region
#Region "Configuracoes Padroes Emissao NFE"
        ''' <summary>
        ''' Ensures the store has a gw_nfe_configuracao row, inserting an empty one if it has none,
        ''' and then updates it. With no ipi only the default referenced fiscal group is written.
        ''' With an ipi only the IPI fields (enquadramento, group, scale, manufacturer CNPJ) are
        ''' written, and grupoFiscal is then ignored. Operator and timestamp are stamped in both
        ''' cases.
        ''' </summary>
        Public Sub GravarConfigPadraoReferenciada(idloja As Integer, grupoFiscal As String, codigoOperador As Integer, nomeOperador As String, Optional cEnq As Integer = 0, Optional ipi As String = "",
                                                  Optional escalaRelevante As String = "", Optional cnpjFabricante As String = "")
            Try
                Inicializar()
                Dim tabela As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_configuracao where idloja='" & idloja & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If tabela.Rows.Count <= 0 Then utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_configuracao (idloja) values ('" & idloja & "')", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If String.IsNullOrEmpty(ipi) Then
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_configuracao set codigo_operador='" & codigoOperador & "', nome_operador='" & EscaparTextoSql(nomeOperador) & "', datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',grupo_fiscal_padrao_referenciado='" & EscaparTextoSql(grupoFiscal) & "' where idloja='" & idloja & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Else
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_configuracao set codigo_operador='" & codigoOperador & "', nome_operador='" & EscaparTextoSql(nomeOperador) & "', datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',ipi_codigoenquadramento_padrao_referenciado='" & cEnq & "', grupo_ipi_padrao_referenciado='" & EscaparTextoSql(ipi) & "', indEscala_padrao_referenciado='" & EscaparTextoSql(escalaRelevante) & "', CNPJFab_padrao_referenciado='" & EscaparTextoSql(cnpjFabricante) & "'   where idloja='" & idloja & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                End If

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Applies IPI settings to one referenced control number. The WHERE clauses use the IdLoja
        ''' property, not a parameter, so IdLoja must be set before calling. IPI rows are updated
        ''' whatever their generation state, while product rows are updated only while gerada=0.
        ''' </summary>
        Public Sub AtualizarImpostosReferenciado(numeroControleReferenciado As Integer, cEnq As Integer, ipi As String, escalaRelevante As String, Optional cnpjFabricante As String = "")
            Try
                Inicializar()
                'Esta atualizacao inicialmente irá ocorrer para as notas que ainda não foram gerada.
                'Primeiramente atualiza os ipis que estiverem referenciados(tenham desconto proveniente de bonificacao, etc).
                utilitarios.RealizaConecaoMysqlDataTable("update evrafen.gw_nota_ipi set grupo_ipi='" & EscaparTextoSql(ipi) & "',cEnq='" & cEnq & "',CST='" & EscaparTextoSql(Mid(ipi, 1, 2)) & "' where excluido=0 and numero_controle=" & numeroControleReferenciado & " and idloja=" & IdLoja, TipoConexaoBancoDados.PADRAO, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("update evrafen.gw_nota_produto set indEscala='" & EscaparTextoSql(escalaRelevante) & "',CNPJFab='" & EscaparTextoSql(cnpjFabricante) & "', grupo_ipi='" & EscaparTextoSql(ipi) & "' where excluido=0 and gerada=0 and numero_controle=" & numeroControleReferenciado & " and idloja=" & IdLoja, TipoConexaoBancoDados.PADRAO, "", "evrafen")
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Returns the store's configuration rows, or Nothing when the store has none, so callers
        ''' must check for Nothing before reading rows.
        ''' </summary>
        Public Function ConsultaConfigPadraoReferenciada(idloja As Integer) As DataTable
            Try
                Inicializar()
                Dim tabela As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfe_configuracao where idloja='" & idloja & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If tabela.Rows.Count > 0 Then
                    Return tabela
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Soft-deletes the matching NFS-e that is not yet generated (gerado=0) and stamps operator
        ''' and date. If no row matches, nothing changes and no error is raised.
        ''' </summary>
        Public Sub NFSeExcluiNotaPendente(idLoja As Integer, numeroControle As Integer, numeroSerie As Integer, numeroRps As Integer, codigoOperador As Integer, nomeOperador As String)
            Try
                Inicializar()
                utilitarios.RealizaConecaoMysqlDataTable("update gw_nfse_notas set excluido=1,data_hora='" & utilitarios.ObterDataAtualPadraoMysql & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparTextoSql(nomeOperador) & "' where excluido=0 and idloja='" & idLoja & "' and gerado=0 and serie_rps='" & numeroSerie & "' and numero_rps='" & numeroRps & "' and numero_controle='" & numeroControle & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Merges several stored NFS-e PDFs into Temp\nomeArquivoFinal. Each name in the
        ''' pipe-separated list is downloaded to a GUID-named temp file. The temp paths are joined
        ''' again with "|" and passed to GeraVariosPdfsEmUm. For example, "a.pdf|b.pdf" becomes
        ''' "g1.pdf|g2.pdf" under Temp, merged into one file.
        ''' </summary>
        Public Sub NFSeImprimePdf(idLoja As Integer, arquivos As String, nomeArquivoFinal As String)
            Try
                Dim vetorArquivos() As String
                Dim caminhoArquivoTempServidor As String = ""
                Dim caminhoCompletoPdf As String = ""
                'No caminhoArquivo o vetor, os arquivos da nfse vao vir separados por | ex; arquivo1.pdf|arquivo2.pdf
                Inicializar()
                vetorArquivos = Split(arquivos, "|")
                If vetorArquivos.Length = 0 Then Throw New Exception("Nenhum arquivo informado!")
                'Apaga o arquivo final se ele existir
                If File.Exists(Application.StartupPath & "\Temp\" & nomeArquivoFinal) Then File.Delete(Application.StartupPath & "\Temp\" & nomeArquivoFinal)
                For Each itemTemp In vetorArquivos
                    caminhoArquivoTempServidor = Application.StartupPath & "\Temp\" & utilitarios.GetGuid & ".pdf"
                    utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp + itemTemp, caminhoArquivoTempServidor)
                    ' Adds a separator only after the first path, so the joined list has no
                    ' leading "|".
                    caminhoCompletoPdf += IIf(String.IsNullOrEmpty(caminhoCompletoPdf), caminhoArquivoTempServidor, "|" + caminhoArquivoTempServidor)
                Next
                utilitarios.GeraVariosPdfsEmUm(caminhoCompletoPdf, Application.StartupPath & "\Temp\" & nomeArquivoFinal)
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Replaces the shared NFSe object with one bound to this control number and store. A
        ''' GUID-named ini file gives each cancellation its own library configuration file, and the
        ''' cancellation runs through that instance.
        ''' </summary>
        Public Sub NFSeCancelamento(idLoja As Integer, numeroControle As Long, motivo As String, codigoOperador As Integer, nomeOperador As String)
            Try
                Inicializar()
                Dim iniAcbr As String = utilitarios.GetGuid() + ".ini"
                NFSe = New cls_nfse(New cls_fiscal_parametro With {.NumeroPedido = numeroControle, .IdLoja = idLoja}, iniAcbr)
                NFSe.CancelamentoNota(idLoja, numeroControle, motivo, codigoOperador, nomeOperador)
            Catch ex As Exception
                Throw ex
            End Try

        End Sub
#End Region

#Region "Rotinas Cupom SAT"


#End Region


#Region "Rotinas TEF"


#End Region

#Region "Funcoes Auxiliares"

        ''' <summary>
        ''' Does no setup. All dependencies are prepared by Inicializar, which each public routine
        ''' calls first. Any error here would be shown in a message box rather than thrown.
        ''' </summary>
        Public Sub New()
            Try


            Catch ex As Exception
                MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Escapes text for the concatenated MySQL statements by doubling backslashes and single
        ''' quotes; Nothing becomes an empty string. For example, a'b\c becomes a''b\\c.
        ''' </summary>
        Private Shared Function EscaparTextoSql(valor As String) As String
            If IsNothing(valor) Then Return ""
            Return valor.Replace("\", "\\").Replace("'", "''")
        End Function

#End Region
    End Class
End Namespace
