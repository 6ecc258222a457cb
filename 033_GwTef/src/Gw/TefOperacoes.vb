' Drives a payment terminal through a file exchange: each operation writes a request of "key =
' value" lines to DiretorioReq as intpos.001, then polls DiretorioResp for the reply files. Every
' public operation follows the same cycle: it reloads the licence data, clears old request files,
' builds _conteudo, writes it to a staging file and copies it into place, and waits for
' IntPos.Sts. Operations that expect a full reply then wait with no timeout for IntPos.001 and
' parse it into Linhas. StartPayment keeps the operation number, fiscal document and parsed reply
' fields on the instance, and ConfirmOperation later sends them back, so both must run on the same
' object in that order. Approved payments are also recorded in a MySQL table and marked finished
' on confirmation.
Namespace Gw
    Public Class TefOperacoes
        ''' <summary>
        ''' Supplies the request and response folders, the terminal model, the default timeout and
        ''' the feature switches that every operation reads, so it must be filled in before any
        ''' operation is called.
        ''' </summary>
        Public Configuracao As New Gw.Config
        ''' <summary>
        ''' Receives the parsed reply. TratamentoArquivoTef replaces its four receipt lists on each
        ''' parse, but a scalar field is only assigned when its key appears, so a field absent from
        ''' a reply keeps the value from an earlier one.
        ''' </summary>
        Public Linhas As New Gw.cls_tef_linhas
        ''' <summary>
        ''' Reloaded at the start of each public operation; its first client, Cliente(0), supplies
        ''' the CNPJ, trade names, store id and till number that go into requests and log rows.
        ''' </summary>
        Private licenca As New GwLicenca.Gw.Licenca
        Private utilitarios As New CytaRio.Funcoes
        ''' <summary>
        ''' Sent as key 001-000 in every request; StartPayment overwrites it from its argument and
        ''' ConfirmOperation sends the stored value back.
        ''' </summary>
        Private _numeroOperacao As Double
        ''' <summary>
        ''' Rebuilt on every operation: the header line is assigned with "=" and the rest appended,
        ''' so nothing from the previous request carries over.
        ''' </summary>
        Private _conteudo As String
        ''' <summary>
        ''' Staging name in DiretorioReq; the request is written here in full and only then copied
        ''' to intpos.001.
        ''' </summary>
        Private nomeArquivoTemp As String = "gwTemp.001"
        Private _cnpjSoftware As String
        Private _cnpjCliente As String
        Private _valorTransacao As Double
        ''' <summary>
        ''' Sent as 002-000 only when non-empty; StartPayment sets it from numeroDocFiscal and
        ''' ConfirmOperation repeats it.
        ''' </summary>
        Private _numeroDocumentoFiscal As String

        Public Property NumeroDocumentoFiscal() As String
            Get
                Return _numeroDocumentoFiscal
            End Get
            Set(ByVal value As String)
                _numeroDocumentoFiscal = value
            End Set
        End Property
        Public Property ValorTransacao() As Double
            Get
                Return _valorTransacao
            End Get
            Set(ByVal value As Double)
                _valorTransacao = value
            End Set
        End Property
        Public Property CnpjCliente() As String
            Get
                Return _cnpjCliente
            End Get
            Set(ByVal value As String)
                _cnpjCliente = value
            End Set
        End Property
        Public Property CnpjSoftware() As String
            Get
                Return _cnpjSoftware
            End Get
            Set(ByVal value As String)
                _cnpjSoftware = value
            End Set
        End Property
        Public Property Conteudo() As String
            Get
                Return _conteudo
            End Get
            Set(ByVal value As String)
                _conteudo = value
            End Set
        End Property
        Public Property NumeroOperacao() As Double
            Get
                Return _numeroOperacao
            End Get
            Set(ByVal value As Double)
                _numeroOperacao = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before each request is built and again right after the copy, so the staging file
        ''' exists only between the write and the copy.
        ''' </summary>
        Private Sub ExcluirArquivoTempReq()
            Try
                If System.IO.File.Exists(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp)) = True Then
                    System.IO.File.Delete(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp))
                End If
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                ' The same pattern is used throughout: any exception is rethrown as a plain
                ' Exception carrying only the message, so callers receive one exception type
                ' whatever failed.
                Throw New Exception(msg)
            End Try
        End Sub
        ''' <summary>
        ''' Deletes every file in DiretorioResp whatever its name. Operations call it between the
        ''' status wait and the reply wait, so the later wait for IntPos.001 only sees files written
        ''' after that point.
        ''' </summary>
        Private Sub ExcluiArquivoResp()
            Try
                ' GetFiles throws when the folder does not exist, and that message reaches the
                ' caller through the rethrow.
                Dim di = New System.IO.DirectoryInfo(Me.Configuracao.DiretorioResp)
                Dim rgFiles As IO.FileInfo() = di.GetFiles()
                Dim fi As IO.FileInfo
                For Each fi In rgFiles
                    System.IO.File.Delete(fi.FullName)
                Next
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Sub
        ''' <summary>
        ''' Sends a bare CNF request carrying only the operation number and the 565-008 line, waits
        ''' for the status file with the configured timeout and returns True. It reads no reply, so
        ''' Linhas is left as it was.
        ''' </summary>
        Public Function ConfirmacaoTef() As Boolean
            Try
                If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença do cliente!")
                ' File.Copy without overwrite fails when the target already exists, so the old
                ' intpos.001 must be removed before the copy below.
                Me.LimpaDiretorioReq()
                Me.ExcluirArquivoTempReq()
                ' Each request line is a seven-character key, " = " and the value; 000-000 carries
                ' the command, here "CNF".
                _conteudo = "000-000 = " & "CNF" & vbCrLf

                _conteudo &= "001-000 = " & _numeroOperacao & vbCrLf

                'cnpj do cliente
                _conteudo &= "565-008 = " & licenca.Cliente(0).DadosFiscais.Cnpj & ";" & "00000000000000" & vbCrLf
                ' 999-999 is always the last line and has no line break after it.
                _conteudo &= "999-999 = 0"
                ' intpos.001 is only created once the whole content has been written to the
                ' staging file.
                System.IO.File.WriteAllText(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), _conteudo)
                System.IO.File.Copy(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                Me.ExcluirArquivoTempReq()

                ' IntPos.Sts in DiretorioResp is taken as the sign that the request was picked up;
                ' with no reply arriving, the wait throws after Configuracao.TimeOut milliseconds.
                AguardaResposta(True, "\IntPos.Sts")
                'realiza tratamento da confirmacao

                Me.ExcluiArquivoResp()
                Return True
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Sends the ATV command with the same lines and wait as ConfirmacaoTef. StartPayment and
        ''' AdministrativeOperation call it first, so each of those runs two request cycles.
        ''' </summary>
        Public Function Activate() As Boolean
            Try
                If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença do cliente!")
                Me.LimpaDiretorioReq()
                Me.ExcluirArquivoTempReq()
                _conteudo = "000-000 = " & "ATV" & vbCrLf
                _conteudo &= "001-000 = " & _numeroOperacao & vbCrLf

                'cnpj do cliente
                _conteudo &= "565-008 = " & licenca.Cliente(0).DadosFiscais.Cnpj & ";" & "00000000000000" & vbCrLf
                _conteudo &= "999-999 = 0"
                System.IO.File.WriteAllText(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), _conteudo)
                System.IO.File.Copy(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                Me.ExcluirArquivoTempReq()
                'aguarda resposta
                AguardaResposta(True, "\IntPos.Sts")
                'realiza tratamento da confirmacao

                Me.ExcluiArquivoResp()
                Return True
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' The file nome in the folder pasta, with the separator of the system it runs on (a leading
        ''' "\" of nome is dropped), so that the exchange works where "\" is no separator.
        ''' </summary>
        Private Function Arquivo(pasta As String, nome As String) As String
            ' Path.Combine returns its second argument alone when that argument is rooted, and
            ' "\IntPos.Sts" is rooted on Windows, so without the trim the folder would be dropped.
            Return IO.Path.Combine(pasta, nome.TrimStart("\"c))
        End Function
        ''' <summary>
        ''' Polls DiretorioResp every 250 ms for the file nomeArquivo. This never returns False: it
        ''' returns True when the file exists, throws on timeout, or waits forever when comTimeOut
        ''' is False. DoEvents keeps the form responsive while waiting.
        ''' </summary>
        Private Function AguardaResposta(comTimeOut As Boolean, nomeArquivo As String, Optional timeOut As Integer = 0) As Boolean
            Try
                ' contador stays 0, so the loop ends only through the Return or a throw.
                Dim contador As Integer = 0
                Dim dataInicio As DateTime = Now()
                Dim dataFim As DateTime = Now()
                ' timeOut is in milliseconds; a value of 0, the default, takes
                ' Configuracao.TimeOut. For example, 30000 allows about 120 polls of 250 ms before
                ' the throw.
                If timeOut = 0 Then timeOut = Configuracao.TimeOut
                'aguarda o intpos.sts para seguir
                While contador < 1
                    ' The check comes before the sleep, so a file already present on entry returns
                    ' at once, without delay.
                    If IO.File.Exists(Arquivo(Me.Configuracao.DiretorioResp, nomeArquivo)) Then
                        Return True
                    End If
                    If comTimeOut = True Then
                        dataFim = Now()
                        ' Elapsed time is measured by the clock rather than by counting sleeps, so
                        ' time spent inside DoEvents also counts toward the timeout.
                        Dim totalMilissegundos As Double = dataFim.Subtract(dataInicio).TotalMilliseconds
                        If totalMilissegundos > timeOut Then
                            ' Only the message differs by model; every branch throws, and the
                            ' Catch below rethrows it with the same text.
                            Select Case Me.Configuracao.Modelo
                                Case ModeloTef.SOFTWARE_EXPRESS
                                    Throw New Exception("Sem conexão SiTef!")
                                Case ModeloTef.PAYGO
                                    Throw New Exception("Sem conexão com o Tef!")
                                Case ModeloTef.DESTAXA
                                    Throw New Exception("Sem comunicação com o V$PagueClient!")
                                Case Else
                                    Throw New Exception("Sem conexão com o Tef!")
                            End Select
                        End If
                    End If
                    ' Sleeping between checks keeps the loop from spinning; DoEvents runs on each
                    ' pass, so UI events can be handled in the middle of an operation.
                    Threading.Thread.Sleep(250)
                    Application.DoEvents()
                End While
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Runs the terminal's administrative menu. It activates first, sends ADM, waits for the
        ''' status file and then waits with no timeout for the full reply, which is parsed into
        ''' Linhas so the caller can print its receipt lists. The reply's status is not checked; a
        ''' completed cycle returns True.
        ''' </summary>
        Public Function AdministrativeOperation() As Boolean
            Try
                If Me.licenca.ObterDadosLicenca() = False Then
                    Throw New Exception("Não foi possível obter os dados da licença do cliente!")
                End If
                ' Activate completes its own send-and-wait cycle, which leaves files behind in
                ' both folders; the three cleanups that follow clear them before ADM is built.
                Me.Activate()
                Me.LimpaDiretorioReq()
                Me.ExcluiArquivoResp()
                Me.ExcluirArquivoTempReq()
                _conteudo = "000-000 = " & "ADM" & vbCrLf
                _conteudo &= "001-000 = " & _numeroOperacao & vbCrLf

                'cnpj do cliente
                _conteudo &= "565-008 = " & Me.licenca.Cliente(0).DadosFiscais.Cnpj & ";" & "00000000000000" & vbCrLf
                _conteudo &= "999-999 = 0"

                System.IO.File.WriteAllText(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), _conteudo)
                System.IO.File.Copy(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                Me.ExcluirArquivoTempReq()

                Me.AguardaResposta(True, "\IntPos.Sts")
                'realiza tratamento da confirmacao
                Me.ExcluiArquivoResp()

                ' No timeout here: the reply only comes after the operator finishes on the
                ' terminal, so this blocks until IntPos.001 appears.
                Me.AguardaResposta(False, "\IntPos.001")
                ' Must run before the ExcluiArquivoResp below, because that call deletes the reply
                ' file being read.
                Me.TratamentoArquivoTef("\IntPos.001")
                Me.ExcluiArquivoResp()

                Return True

            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Reads the reply file line by line into Linhas. The key is the first seven characters and
        ''' the value starts at column 10, just after "=". Numbered receipt lines are appended to
        ''' lists only when they arrive in order.
        ''' </summary>
        Private Function TratamentoArquivoTef(nomeArquivo As String) As Boolean
            Try
                Dim linha As String = ""
                ' Each counter holds the next expected three-digit index for its numbered series,
                ' starting at "001".
                Dim contador As String = "001"
                Dim contadorValor0000 As String = "001"
                Dim contadorValor0001 As String = "001"
                Dim contadorValor0002 As String = "001"
                Dim linha029 As New cls_tef_comprovante
                ' The four lists are replaced on each parse, so receipts from an earlier reply
                ' never mix with this one.
                Me.Linhas._029ComprovanTef = New List(Of cls_tef_comprovante)
                Me.Linhas.ComprovanteReduzido = New List(Of cls_tef_comprovante)
                Me.Linhas.ComprovanteCliente = New List(Of cls_tef_comprovante)
                Me.Linhas.ComprovanteEstabelecimento = New List(Of cls_tef_comprovante)
                Using s As IO.StreamReader = IO.File.OpenText(Arquivo(Me.Configuracao.DiretorioResp, nomeArquivo))
                    While s.Peek >= 0
                        linha = s.ReadLine
                        ' For "009-000 = 0", Mid(linha, 1, 7) gives "009-000" and Mid(linha, 10)
                        ' gives " 0", and LTrim turns that into "0".
                        Select Case Mid(linha, 1, 7)
                            Case "000-000"
                                Me.Linhas._000Header = LTrim(Mid(linha, 10))
                            Case "001-000"
                                Me.Linhas._001Identificacao = LTrim(Mid(linha, 10))
                            Case "002-000"
                                Me.Linhas._002DocumentoFiscalVinculado = LTrim(Mid(linha, 10))
                            Case "003-000"
                                Me.Linhas._003ValorTotal = LTrim(Mid(linha, 10))
                            Case "004-000"
                                Me.Linhas._004Moeda = LTrim(Mid(linha, 10))
                            Case "005-000"
                                Me.Linhas._005Cmc7 = LTrim(Mid(linha, 10))
                            Case "006-000"
                                Me.Linhas._006TipoPessoa = LTrim(Mid(linha, 10))
                            Case "007-000"
                                Me.Linhas._007CpfCnpj = LTrim(Mid(linha, 10))
                            Case "008-000"
                                Me.Linhas._008DataCheque = LTrim(Mid(linha, 10))
                            Case "009-000"
                                Me.Linhas._009StatusTransacao = LTrim(Mid(linha, 10))
                            Case "010-000"
                                Me.Linhas._010NomeProduto = LTrim(Mid(linha, 10))
                            Case "010-001"
                                Me.Linhas._010001CodigoRedeAutorizadora = LTrim(Mid(linha, 10))
                            Case "010-003"
                                Me.Linhas._010003CodigoBandeira = LTrim(Mid(linha, 10))
                            Case "010-004"
                                Me.Linhas._010004BinCartao = LTrim(Mid(linha, 10))
                            ' Keys with an empty body, such as this one, are read and dropped, the
                            ' same as any key that is not listed.
                            Case "010-005"

                            Case "011-000"
                                Me.Linhas._011CodigoTransacao = LTrim(Mid(linha, 10))
                            Case "012-000"
                                Me.Linhas._012NumeroTransacao = LTrim(Mid(linha, 10))
                            Case "013-000"
                                Me.Linhas._013CodigoAutorizacaoTransacao = LTrim(Mid(linha, 10))
                            Case "015-000"
                                Me.Linhas._015TimesTamp = LTrim(Mid(linha, 10))
                            Case "016-000"

                            Case "017-000"
                                Me.Linhas._017TipoParcelamento = LTrim(Mid(linha, 10))
                            Case "022-000"
                                Me.Linhas._022DataTransacaoComprovante = LTrim(Mid(linha, 10))
                                ' The second assignment replaces the first: eight digits abcdefgh
                                ' become "ab/cd/efgh".
                                Me.Linhas._022DataTransacaoComprovante = Mid(LTrim(Mid(linha, 10)), 1, 2) & "/" & Mid(LTrim(Mid(linha, 10)), 3, 2) & "/" & Mid(LTrim(Mid(linha, 10)), 5, 4)
                            Case "023-000"
                                ' Six digits "143005" become "14:30:05".
                                Me.Linhas._023HoraTransacao = Mid(LTrim(Mid(linha, 10)), 1, 2) & ":" & Mid(LTrim(Mid(linha, 10)), 3, 2) & ":" & Mid(LTrim(Mid(linha, 10)), 5, 2)
                            Case "027-000"
                                Me.Linhas._027Finalizacao = LTrim(Mid(linha, 10))
                            Case "028-000"
                                Me.Linhas._028QtdLinhasComprovante = LTrim(Mid(linha, 10))
                            Case "028-001"
                                Me.Linhas._028001MarcaCorte = LTrim(Mid(linha, 10))
                            ' The Case value is rebuilt on every line from the current counter, so
                            ' only the next expected index matches. A line that skips ahead, such
                            ' as 029-003 before 029-002, matches nothing, and no later line of
                            ' that series will match either.
                            Case "029-" & contador
                                linha029 = New cls_tef_comprovante
                                ' Receipt text is not trimmed, so the space after "=" and any
                                ' spacing inside the receipt line are kept.
                                linha029.Conteudo = Mid(linha, 10)
                                Me.Linhas._029ComprovanTef.Add(linha029)
                                ' "001" + 1 is numeric addition in VB, giving "2", and the format
                                ' call pads it back to "002" so it matches the next key.
                                contador = contador + 1
                                contador = String.Format("{0:000}", CInt(contador))
                            Case "030-000"
                                Me.Linhas._030TextoEspecialOperador = LTrim(Mid(linha, 10))
                            Case "040-000"
                                Me.Linhas._040ExpiracaoPreAutorizacao = LTrim(Mid(linha, 10))
                            Case "041-000"
                                Me.Linhas._041QtdLinhaPrimeiraViaCupom = LTrim(Mid(linha, 10))
                            Case "043-000"
                                Me.Linhas._043NumeroTransacaoNSU = LTrim(Mid(linha, 10))
                            Case "047-000"
                                Me.Linhas._047CodigoRespostaAlphanumerico = LTrim(Mid(linha, 10))
                            Case "150-000"
                                Me.Linhas._150CodigoEstabelecimento = LTrim(Mid(linha, 10))
                            Case "210-041"

                            Case "300-001"

                            Case "300-002"

                            Case "565-008"

                            Case "602-000"

                            Case "710-000"

                            ' The 711 series fills ComprovanteReduzido, with its own counter
                            ' running separately from the 029 series.
                            Case "711-" & contadorValor0001
                                'carrega comprovante reduzido - comprovante de tef
                                linha029 = New cls_tef_comprovante
                                linha029.Conteudo = Mid(linha, 10)
                                Me.Linhas.ComprovanteReduzido.Add(linha029)
                                contadorValor0001 = contadorValor0001 + 1
                                contadorValor0001 = String.Format("{0:000}", CInt(contadorValor0001))
                            Case "712-000"

                            ' The 713 series fills ComprovanteCliente with the customer copy.
                            Case "713-" & contadorValor0002
                                'carrega via cliente - comprovante de tef
                                linha029 = New cls_tef_comprovante
                                linha029.Conteudo = Mid(linha, 10)
                                Me.Linhas.ComprovanteCliente.Add(linha029)
                                contadorValor0002 = contadorValor0002 + 1
                                contadorValor0002 = String.Format("{0:000}", CInt(contadorValor0002))
                            ' The 715 series fills ComprovanteEstabelecimento, using the counter
                            ' named contadorValor0000.
                            Case "715-" & contadorValor0000
                                'carrega via estabelecimento - comprovante de tef
                                linha029 = New cls_tef_comprovante
                                linha029.Conteudo = Mid(linha, 10)
                                Me.Linhas.ComprovanteEstabelecimento.Add(linha029)
                                contadorValor0000 = contadorValor0000 + 1
                                contadorValor0000 = String.Format("{0:000}", CInt(contadorValor0000))
                            Case "999-999"

                        End Select
                    End While
                End Using

            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Removes only intpos.001 from the request folder, so that the File.Copy that follows in
        ''' each operation can create it again; it returns True when it does not throw.
        ''' </summary>
        Private Function LimpaDiretorioReq() As Boolean
            Try
                If System.IO.File.Exists(Arquivo(Me.Configuracao.DiretorioReq, "intpos.001")) Then
                    System.IO.File.Delete(Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                End If
                Return True
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Builds a 12-digit yyMMddHHmmss stamp on a 24-hour clock, so a time of 14:30:05 ends the
        ''' string with "143005".
        ''' </summary>
        Function ObtemDataAAMMDDhhmmss() As String
            Try
                Dim dtRetorno As String
                Dim _now As DateTime = DateTime.Now
                dtRetorno = Format(_now, "yy") & Format(_now, "MM") & Format(_now, "dd") & Format(_now, "HH") & Format(_now, "mm") & Format(_now, "ss")
                Return dtRetorno
            Catch ex As Exception
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Maps a transaction description to its two-digit code, for example "CREDITO" to "10" and
        ''' "DEBITO" to "20". The match is exact and case-sensitive.
        ''' </summary>
        Function ObterCodigoTransacao(tipo As String) As String
            Try
                Dim retorno As String
                Select Case tipo
                    Case "ADMINISTRATIVAS"
                        retorno = "00"
                    Case "ADMINISTRATIVA FECHAMENTO/TRANSMISSAO DE LOTE"
                        retorno = "01"
                    Case "CREDITO"
                        retorno = "10"
                    Case "CREDITO PARCELADO PELO ESTABELECIMENTO"
                        retorno = "11"
                    Case "CREDITO PARCELADO PELA ADMINISTRADORA"
                        retorno = "12"
                    Case "PRE-AUTORIZACAO COM CARTAO DE CREDITO"
                        retorno = "13"
                    Case "DEBITO"
                        retorno = "20"
                    Case "CARTAO DE DEBITO PRE-DATADO"
                        retorno = "21"
                    Case "CARTAO DE DEBITO PARCELADA"
                        retorno = "22"
                    Case "CARTAO DE DEBITO A VISTA FORCADA"
                        retorno = "23"
                    Case "CARTAO DE DEBITO PRE-DATADO FORCADA"
                        retorno = "24"
                    Case "CARTAO DE DEBITO PRE-DATADO SEM GARANTIA"
                        retorno = "25"
                    Case "OUTROS CARTOES"
                        retorno = "30"
                    Case "CDC"
                        retorno = "40"
                    Case "CONSULTA CDC"
                        retorno = "41"
                    Case "CONVENIO"
                        retorno = "50"
                    Case "TICKET"
                        retorno = "60"
                    Case "CONSULTA CHEQUE"
                        retorno = "70"
                    Case "GARANTIA DE CHEQUE"
                        retorno = "71"
                    Case "OUTRAS"
                        retorno = "99"
                    ' An unlisted or empty description yields this text instead of a code, and
                    ' StartPayment writes it into 011-000 as it stands.
                    Case Else
                        retorno = "CÓDIGO DESCONHECIDO"
                End Select
                Return retorno
            Catch ex As Exception
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Returns True only when the reply carries 009-000 = "0", and only then is the operation
        ''' logged. Any other status returns False. A missing status is treated as not approved.
        ''' </summary>
        Public Function StartPayment(valorTef As Decimal, numeroControleSistema As Double, Optional numeroDocFiscal As String = "", Optional tipoTransacao As String = "", Optional qtdParcelas As Integer = 0, Optional tipoParcelamento As String = "") As Boolean
            Try
                Dim valor As String = ""
                ' Taken before Activate runs, so the 717-000 stamp reflects the start of the call
                ' rather than the moment the request is written.
                Dim dataAAMMDDhhmmss As String = Me.ObtemDataAAMMDDhhmmss
                If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença do cliente!")
                'inicio do processo da operacao do tef
                Me.Activate()
                Me.LimpaDiretorioReq()
                Me.ExcluiArquivoResp()
                Me.ExcluirArquivoTempReq()

                ' These values stay on the instance after the call and are what ConfirmOperation
                ' sends back.
                _numeroOperacao = numeroControleSistema
                _valorTransacao = CDbl(valorTef)
                _numeroDocumentoFiscal = numeroDocFiscal

                ' Defaults to CRT; only the SOFTWARE_EXPRESS and DESTAXA models switch the header
                ' to CARTDIGI when tipoTransacao is "PIX".
                _conteudo = "000-000 = " & "CRT" & vbCrLf
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.SOFTWARE_EXPRESS, ModeloTef.DESTAXA
                        Select Case tipoTransacao
                            'aqui caso for forçar pagamento com pix
                            Case "PIX"
                                _conteudo = "000-000 = " & "CARTDIGI" & vbCrLf
                            Case Else
                                _conteudo = "000-000 = " & "CRT" & vbCrLf
                        End Select
                End Select

                ' Uses the argument directly; it is the same value just stored in _numeroOperacao.
                _conteudo &= "001-000 = " & numeroControleSistema & vbCrLf
                If _numeroDocumentoFiscal <> "" Then
                    _conteudo &= "002-000 = " & _numeroDocumentoFiscal & vbCrLf
                End If
                ' SOFTWARE_EXPRESS and PAYGO send the amount without "." or ",": if the formatter
                ' yields "1.234,50", the field gets "123450". DESTAXA sends the formatted text
                ' unchanged.
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.SOFTWARE_EXPRESS
                        valor = utilitarios.FormataMoedaBrasil(CDec(_valorTransacao), True, 2)
                        valor = Replace(valor, ".", "")
                        valor = Replace(valor, ",", "")
                        _conteudo &= "003-000 = " & valor & vbCrLf
                    Case ModeloTef.PAYGO
                        valor = utilitarios.FormataMoedaBrasil(CDec(_valorTransacao), True, 2)
                        valor = Replace(valor, ".", "")
                        valor = Replace(valor, ",", "")
                        _conteudo &= "003-000 = " & valor & vbCrLf
                    Case ModeloTef.DESTAXA
                        _conteudo &= "003-000 = " & utilitarios.FormataMoedaBrasil(CDec(_valorTransacao), True, 2) & vbCrLf
                    Case Else
                        ' This is where an unset model fails, but only after Activate and the
                        ' folder cleanups have already run.
                        Throw New Exception("Modelo tef não especificado!")
                End Select
                ' Key 004-000 is always sent with the value 0.
                _conteudo &= "004-000 = " & "0" & vbCrLf

                ' DESTAXA gets a transaction code from ObterCodigoTransacao unless the payment is
                ' PIX; PAYGO gets 010-000 only when an acquirer is configured.
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.DESTAXA
                        If tipoTransacao <> "PIX" Then
                            _conteudo &= "011-000 = " & ObterCodigoTransacao(tipoTransacao) & vbCrLf
                        End If

                    Case ModeloTef.PAYGO
                        'comando padrao para venda , preencher com o nome da adquirende - identificacao de rede

                        If Configuracao.Adquirente <> "" Then
                            _conteudo &= "010-000 = " & Configuracao.Adquirente & vbCrLf
                        End If
                End Select

                'verifica quantas parcelas ira gerar um finzalicacao
                If qtdParcelas > 1 And Configuracao.AtivarParcelamento = True Then
                    Select Case Me.Configuracao.Modelo
                        Case ModeloTef.PAYGO
                            If tipoParcelamento <> "" And
                               tipoTransacao = "CREDITO" And
                               qtdParcelas > 1 Then

                                ' Only "ESTABELECIMENTO" (0) and "ADMINISTRADORA" (1) produce
                                ' 017-000; any other non-empty value still gets the 018-000 count.
                                ' For 3 installments by ADMINISTRADORA the lines are "017-000 = 1"
                                ' and "018-000 = 3".
                                Select Case tipoParcelamento
                                    Case "ESTABELECIMENTO"
                                        _conteudo &= "017-000 = " & "0" & vbCrLf
                                    Case "ADMINISTRADORA"
                                        _conteudo &= "017-000 = " & "1" & vbCrLf
                                End Select
                                _conteudo &= "018-000 = " & qtdParcelas & vbCrLf

                            End If

                        Case ModeloTef.DESTAXA
                            If tipoParcelamento <> "" And
                               tipoTransacao = "CREDITO" And
                               qtdParcelas > 1 Then

                                Select Case tipoParcelamento
                                    Case "ESTABELECIMENTO"
                                        _conteudo &= "017-000 = " & "0" & vbCrLf
                                    Case "ADMINISTRADORA"
                                        _conteudo &= "017-000 = " & "1" & vbCrLf
                                End Select
                                _conteudo &= "018-000 = " & qtdParcelas & vbCrLf

                            End If
                    End Select
                End If
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.PAYGO
                        If tipoTransacao = "CREDITO" Then
                            ' For PAYGO, a credit payment also gets 210-023 = 01, whether or not
                            ' it has installments.
                            _conteudo &= "210-023 = " & "01" & vbCrLf
                        End If
                End Select

                ' The 565-008 line goes to DESTAXA and SOFTWARE_EXPRESS only; PAYGO sends its
                ' identification through the 7xx lines below.
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.DESTAXA, ModeloTef.SOFTWARE_EXPRESS
                        'cnpj do cliente
                        _conteudo &= "565-008 = " & licenca.Cliente(0).DadosFiscais.Cnpj & ";" & "00000000000000" & vbCrLf
                End Select

                ' Only SOFTWARE_EXPRESS with PIX adds 701-000.
                If Configuracao.Modelo = ModeloTef.SOFTWARE_EXPRESS Then
                    Select Case tipoTransacao
                        'aqui caso for forçar pagamento com pix
                        Case "PIX"
                            '701-000 = codigoacessibi
                            _conteudo &= "701-000 = " & "0" & vbCrLf
                    End Select
                End If
                ' The PAYGO-only lines carry the company name, the stamp taken at the start, fixed
                ' integration values, the system version from Configuracao and an empty 738-000.
                Select Case Configuracao.Modelo
                    Case ModeloTef.PAYGO
                        '706-000 = 3 identifica integração como geada
                        _conteudo &= "706-000 = " & "3" & vbCrLf
                        _conteudo &= "716-000 = " & licenca.Cliente(0).DadosFiscais.RazaoSocial & vbCrLf
                        _conteudo &= "717-000 = " & dataAAMMDDhhmmss & vbCrLf
                        _conteudo &= "733-000 = " & "215" & vbCrLf
                        _conteudo &= "735-000 = " & "Garçom Web" & vbCrLf
                        _conteudo &= "736-000 = " & Configuracao.VersaoSistema & vbCrLf
                        _conteudo &= "738-000 = " & vbCrLf
                End Select

                ' Lines reach the file in the order they were appended above, with 999-999 closing
                ' the request.
                _conteudo &= "999-999 = " & "0"

                System.IO.File.WriteAllText(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), _conteudo)
                System.IO.File.Copy(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                Me.ExcluirArquivoTempReq()

                'aguarda resposta
                Me.AguardaResposta(True, "\IntPos.Sts")
                'realiza tratamento da confirmacao
                Me.ExcluiArquivoResp()

                ' Waits with no timeout for the full reply, which arrives only once the card
                ' interaction on the terminal is over.
                Me.AguardaResposta(False, "\IntPos.001")
                ' Cleared first because the parse only assigns keys present in the reply; without
                ' this, a "0" left from an earlier payment would survive a reply that has no
                ' 009-000.
                Linhas._009StatusTransacao = ""
                Me.TratamentoArquivoTef("\IntPos.001")
                Me.ExcluiArquivoResp()

                If Linhas._009StatusTransacao = "0" Then
                    Me.GravaLogTef()
                    Return True
                End If
                Return False
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Doubles backslashes and single quotes so values fit inside the quoted MySQL literals
        ''' built below: a'b becomes a''b and a\b becomes a\\b.
        ''' </summary>
        Private Function EscapaSql(valor As String) As String
            Return Replace(Replace(valor, "\", "\\"), "'", "''")
        End Function
        ''' <summary>
        ''' Marks the open log row for this store whose finalizacao matches the 027-000 value from
        ''' the last parsed reply as finished; it relies on Linhas still holding that reply.
        ''' </summary>
        Private Function FinalizaOperacaoTefLog() As Boolean
            Try
                utilitarios.RealizaConecaoMysqlDataTable("update gw_tef_operacao set finalizado=1 where finalizacao='" & EscapaSql(Me.Linhas._027Finalizacao) & "' and finalizado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.GwWeb, "", "evrafen")
                Return True
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Records an approved payment. It looks for an open row with the reply's finalizacao for
        ''' this store and, when none exists, inserts one and reads its id back; it then fills that
        ''' row's details with a single update.
        ''' </summary>
        Private Function GravaLogTef() As Boolean
            Try
                Dim tb As New DataTable
                Dim idLogTef As Double = 0
                ' The lookup only matches unfinished rows, so a finalizacao already marked
                ' finished gets a new row.
                tb = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_tef_operacao where finalizacao='" & EscapaSql(Me.Linhas._027Finalizacao) & "' and finalizado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.GwWeb, "", "evrafen")
                If tb.Rows.Count > 0 Then
                    idLogTef = CDbl(tb.Rows(0)("id"))
                Else
                    ' The insert returns no id, so the row is found again with the same select.
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_tef_operacao" & " (finalizacao,idloja) " & "values " & "('" & EscapaSql(Me.Linhas._027Finalizacao) & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", CytaRio.TipoConexaoBancoDados.GwWeb, "", "evrafen")
                    tb = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_tef_operacao where finalizacao='" & EscapaSql(Me.Linhas._027Finalizacao) & "' and finalizado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.GwWeb, "", "evrafen")
                    If tb.Rows.Count > 0 Then
                        idLogTef = CDbl(tb.Rows(0)("id"))
                    Else

                    End If
                End If

                ' Every value comes from the licence data, the stored operation number and the
                ' reply just parsed; comando is always written as 'CRT'.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_tef_operacao set" &
                                                         " numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "fantasia='" & EscapaSql(licenca.Cliente(0).DadosFiscais.Fantasia) & "'," &
                                                         "razao='" & EscapaSql(licenca.Cliente(0).DadosFiscais.RazaoSocial) & "'," &
                                                         "comando='CRT'," &
                                                         "numero_pedido='" & _numeroOperacao & "'," &
                                                         "numero_documento='" & EscapaSql(Me.Linhas._002DocumentoFiscalVinculado) & "'," &
                                                         "numero_transacao='" & EscapaSql(Me.Linhas._012NumeroTransacao) & "'," &
                                                         "codigo_rede_autorizadora='" & EscapaSql(Me.Linhas._010001CodigoRedeAutorizadora) & "'" &
                                                         " where id='" & idLogTef & "'", CytaRio.TipoConexaoBancoDados.GwWeb, "", "evrafen")
                Return True
            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
        ''' <summary>
        ''' Confirms (CNF) or undoes (NCN) the last payment. It echoes the stored operation number
        ''' and fiscal document, together with the product name, transaction number and finalizacao
        ''' from Linhas, so it must run on the instance that ran StartPayment and before any other
        ''' reply is parsed.
        ''' </summary>
        Public Function ConfirmOperation(Optional desfazer As Boolean = False) As Boolean
            Try
                If licenca.ObterDadosLicenca() = False Then Throw New Exception("Não foi possível obter os dados da licença do cliente!")
                'inicio do processo da operacao do tef
                Me.LimpaDiretorioReq()
                Me.ExcluiArquivoResp()
                Me.ExcluirArquivoTempReq()
                ' desfazer = True selects NCN; every other line of the request is the same for
                ' both.
                _conteudo = "000-000 = " & If(desfazer, "NCN", "CNF") & vbCrLf

                _conteudo &= "001-000 = " & _numeroOperacao & vbCrLf

                If _numeroDocumentoFiscal <> "" Then
                    _conteudo &= "002-000 = " & _numeroDocumentoFiscal & vbCrLf
                End If
                ' These three values come from the last reply; when a key was missing from every
                ' reply so far, the line is sent with an empty value.
                _conteudo &= "010-000 = " & Linhas._010NomeProduto & vbCrLf
                _conteudo &= "012-000 = " & Linhas._012NumeroTransacao & vbCrLf
                _conteudo &= "027-000 = " & Linhas._027Finalizacao & vbCrLf
                ' Only DESTAXA gets the 565-008 line here, unlike StartPayment, where
                ' SOFTWARE_EXPRESS gets it as well.
                Select Case Me.Configuracao.Modelo
                    Case ModeloTef.DESTAXA
                        'cnpj do cliente
                        _conteudo &= "565-008 = " & licenca.Cliente(0).DadosFiscais.Cnpj & ";" & "00000000000000" & vbCrLf

                End Select
                _conteudo &= "999-999 = 0"
                System.IO.File.WriteAllText(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), _conteudo)
                System.IO.File.Copy(Arquivo(Me.Configuracao.DiretorioReq, nomeArquivoTemp), Arquivo(Me.Configuracao.DiretorioReq, "intpos.001"))
                Me.ExcluirArquivoTempReq()

                ' Only the status file is awaited; no reply is read for a confirmation or an undo.
                AguardaResposta(True, "\IntPos.Sts")
                'realiza tratamento da confirmacao

                Me.ExcluiArquivoResp()

                'finaliza operacao tef
                If Not desfazer Then
                    ' An undo leaves the log row open (finalizado=0), so GravaLogTef for the same
                    ' finalizacao will find and reuse it.
                    Me.FinalizaOperacaoTefLog()
                End If

                Return True

            Catch ex As Exception
                Dim msg As String
                msg = ex.Message
                Throw New Exception(msg)
            End Try
        End Function
    End Class
End Namespace
