' Runs card-terminal transactions for a sale and prints the non-fiscal receipts that go with them.
' TefCRT and TefADM open the frm_gerenciador dialog, then pass the filled form to
' TefEditaPagamento, which records an approved payment in gw_caixa_detalha, and to Tefimpressao,
' which prints the receipts in the layout of the configured terminal model. Cancellation and
' dispatch printouts are not printed here: each is queued as a row in gw_impressor, and then the
' print queue is switched on. Free Pass and parking receipts are built line by line and printed at
' once. All direct printing shares Impressao.Conteudo, so each path clears it before filling it,
' and every public method calls Inicializar first.
Imports GwOffice.Models
Imports GwTef
Imports GwTef.Gw
Imports MireVel
Imports CytaRio
Imports System.Globalization

Partial Public Class Vendas

    ''' <summary>
    ''' Opens the terminal dialog for a transaction and returns whether the dialog reported success
    ''' through Retorno. When operacaoTef is omitted it defaults to the enum value 0. The dialog is
    ''' modal, so the lines after ShowDialog run only after the operator closes it.
    ''' </summary>
    Public Function TefCRT(idTabela As Integer, valorTransacao As Double, numeroPedidoTransacao As Integer, Optional numeroDocumento As String = "", Optional operacaoTef As OperacaoTefEnum = CType(Nothing, Integer), Optional tipoTransacao As String = "", Optional qtdParcelado As Integer = 0, Optional tipoParcelamento As String = "") As Boolean
        Try
            Me.Inicializar()
            ' _ocorrencia collects non-fatal errors from the steps that follow. It is reset here
            ' so a message from an earlier call cannot carry over.
            _ocorrencia = ""
            Dim frmtef As New frm_gerenciador()
            frmtef.OperacaoTef = operacaoTef
            frmtef.NumeroPedido = numeroPedidoTransacao
            frmtef.NumeroDocumentoTef = numeroDocumento
            frmtef.ValorTef = valorTransacao
            frmtef.IdTabela = idTabela
            frmtef.TipoTransacao = tipoTransacao
            frmtef.QtdParcelado = qtdParcelado
            frmtef.TipoPacelamento = tipoParcelamento

            ' Every setting above has to be assigned before ShowDialog, because the form runs the
            ' transaction while it is open.
            frmtef.ShowDialog()
            ' Recording and printing each sit in their own Try. A database failure does not stop
            ' the receipt from printing, and neither failure changes the True result; the caller
            ' has to check _ocorrencia to learn about them.
            If frmtef.Retorno = True Then
                Try
                    ' This passes the enum's default value, not the operacaoTef argument. The
                    ' Select inside TefEditaPagamento uses this value alone to decide whether the
                    ' row is written.
                    TefEditaPagamento(frmtef, CType(Nothing, OperacaoTefEnum))
                Catch ex As Exception
                    _ocorrencia = ex.Message
                End Try
                Try
                    Tefimpressao(frmtef)
                Catch ex As Exception
                    ' Appended with &=, so when both steps fail the two messages end up joined
                    ' together in _ocorrencia.
                    _ocorrencia &= ex.Message
                End Try
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Wrapping the error this way means callers receive a plain Exception that carries
            ' only the original message.
            Throw New Exception(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Prepares a value for use inside a single-quoted MySQL literal by doubling backslashes and
    ''' single quotes. For example, a\b'c becomes a\\b''c. Neither replacement adds the character
    ''' the other one looks for, so the order of the two Replace calls does not change the result.
    ''' </summary>
    Private Function EscapaValorSql(valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Writes the terminal's answer fields into the gw_caixa_detalha row whose id is
    ''' formTef.IdTabela, which TefCRT copies from its idTabela argument. It returns True whenever
    ''' no exception is raised, including when nothing is written.
    ''' </summary>
    Private Function TefEditaPagamento(formTef As frm_gerenciador, operacaoTef As OperacaoTefEnum) As Boolean
        Try
            ' Declaração de variaveis
            Dim dataHoraComprovanteTef As String = ""

            ' The receipt date (field 022) and time (field 023) are joined with a space and parsed
            ' by CDate using the current culture. This happens before the Select, so an unparsable
            ' date throws for every operation, including those that write nothing.
            dataHoraComprovanteTef = utilitarios.FormataDataHoraMysql(CDate(formTef.Tef.Linhas._022DataTransacaoComprovante & " " & formTef.Tef.Linhas._023HoraTransacao))

            ' Only VENDA (the payment) writes to the database. Any other value returns True without touching
            ' gw_caixa_detalha.
            Select Case operacaoTef
                Case OperacaoTefEnum.VENDA
                    ' All three date columns receive the same receipt timestamp, and the network
                    ' code fills both tef_CodigoRedeAutorizada and tef_Rede. IIf evaluates both of
                    ' its branches. A non-numeric authorization code or linked document is stored
                    ' as 0. tef_Desconto is filled from field 200002, formatted with 2 decimals.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_caixa_detalha set tef=1," _
                                                             & "tef_CodigoAutorizacaoTransacao='" & IIf(IsNumeric(formTef.Tef.Linhas._013CodigoAutorizacaoTransacao), formTef.Tef.Linhas._013CodigoAutorizacaoTransacao, 0) _
                                                             & "',tef_CodigoRedeAutorizada='" & EscapaValorSql(formTef.Tef.Linhas._010001CodigoRedeAutorizadora) _
                                                             & "',tef_DataHoraTransacaoComprovante='" & dataHoraComprovanteTef _
                                                             & "',tef_DataHoraTransacaoHost='" & dataHoraComprovanteTef _
                                                             & "',tef_DataHoraTransacaoLocal='" & dataHoraComprovanteTef _
                                                             & "',tef_Debito='" & "0" _
                                                             & "',tef_Desconto='" & utilitarios.FormataMoedaMysql(formTef.Tef.Linhas._200002ValorAcrescimo, 2, True) _
                                                             & "',tef_DocumentoVinculado='" & IIf(IsNumeric(formTef.Tef.Linhas._002DocumentoFiscalVinculado), formTef.Tef.Linhas._002DocumentoFiscalVinculado, "0") _
                                                             & "',tef_Finalizacao='" & EscapaValorSql(formTef.Tef.Linhas._027Finalizacao) _
                                                             & "',tef_NomeAdministradora='" & EscapaValorSql(formTef.Tef.Linhas._010NomeProduto) _
                                                             & "',tef_NSU='" & EscapaValorSql(formTef.Tef.Linhas._012NumeroTransacao) _
                                                             & "',tef_Rede='" & EscapaValorSql(formTef.Tef.Linhas._010001CodigoRedeAutorizadora) & "' where id='" & formTef.IdTabela & "'", TipoConexaoBancoDados.PADRAO, "", "evrafen")

                Case OperacaoTefEnum.Cancelamento

            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Runs an administrative operation on the terminal. It prints whatever receipt lines the form
    ''' holds afterwards without checking Retorno, and returns True unless something throws.
    ''' </summary>
    Public Function TefADM() As Boolean
        Try
            Me.Inicializar()
            Dim frmtef As New frm_gerenciador()
            frmtef.OperacaoTef = OperacaoTefEnum.ADM
            frmtef.ShowDialog()
            Tefimpressao(frmtef)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Picks the receipt layout from the configured terminal model and sends the lines to the
    ''' non-fiscal printer. It returns False only for a model it does not handle. In that case
    ''' Conteudo has already been cleared and nothing is printed.
    ''' </summary>
    Private Function Tefimpressao(formTef As frm_gerenciador) As Boolean
        Try
            Dim posicaoComprovante As String() ' posicao que cada comprovante deve ser impresso
            Dim posicaoComprovanteAtual As Integer = 0 ' CONTROLE CONFORME O POSICIONAMENTO VAI OCORRENDO SE IMPRIME OU NAO COMPROVANTE
            Dim imprimeComprovante As Boolean = False ' CONTROLA SE IMPRIME OU NAO O COMPROVANTE
            ' Impressao.Conteudo is shared print state. Lines left over from an earlier printout
            ' would otherwise be printed again.
            Impressao.Conteudo.Clear()
            Select Case formTef.Tef.Configuracao.Modelo
                Case ModeloTef.REDE
                    ' For the REDE model the header field chooses the layout. ADM prints one
                    ' combined receipt and CRT prints a client copy and an establishment copy. Any
                    ' other header prints nothing and still returns True.
                    Select Case formTef.Tef.Linhas._000Header
                        Case "ADM"
                            If formTef.Tef.Linhas._028001MarcaCorte <> "" Then
                                ' The cut mark lists line indexes separated by colons. For
                                ' example, "3:7" gives the positions "3" and "7".
                                posicaoComprovante = Split(formTef.Tef.Linhas._028001MarcaCorte, ":")
                            Else
                                ' With no cut mark, the single position "-1" can never equal a
                                ' loop index, so no line is ever marked.
                                posicaoComprovante = Split("-1", ":")
                            End If
                            If Not IsNothing(formTef.Tef.Linhas._029ComprovanTef) Then
                                If formTef.Tef.Linhas._029ComprovanTef.Count > 0 Then

                                    For i As Integer = 0 To formTef.Tef.Linhas._029ComprovanTef.Count - 1                    ' permite indentificar uma marca que tem no ccomrpovante utilziada para cortar o conteudo dos comprovantes

                                        If posicaoComprovante.Length > 0 Then
                                            ' The string position is converted to a number for the
                                            ' comparison with i. With positions "3" and "7", the
                                            ' pointer moves to the second entry at i = 3, matches
                                            ' again at i = 7 and stays there because it is the
                                            ' last entry.
                                            If i = posicaoComprovante(posicaoComprovanteAtual) Then
                                                imprimeComprovante = True
                                                If (posicaoComprovante.Length - 1) > posicaoComprovanteAtual Then
                                                    posicaoComprovanteAtual += 1
                                                End If
                                            Else

                                            End If
                                        End If
                                        ' Each line is added whether or not its index matched a
                                        ' cut position. The whole receipt therefore goes out as
                                        ' one document after the loop.
                                        Impressao.Conteudo.Add(New cls_impressao(formTef.Tef.Linhas._029ComprovanTef(i).Conteudo))
                                        imprimeComprovante = False

                                    Next

                                    ' A printer failure is passed on to the caller, as in the
                                    ' other branches.
                                    Try
                                        Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                                    Catch ex As Exception
                                        Throw New Exception(ex.Message)
                                    End Try
                                Else
                                End If
                            End If
                        Case "CRT"


                            ' The client copy is printed once, after its last line has been added,
                            ' which the i + 1 = Count test detects. An empty list prints nothing.
                            If formTef.Tef.Linhas.ComprovanteCliente.Count > 0 Then

                                For i As Integer = 0 To formTef.Tef.Linhas.ComprovanteCliente.Count - 1


                                    Impressao.Conteudo.Add(New cls_impressao(formTef.Tef.Linhas.ComprovanteCliente(i).Conteudo))

                                    If i + 1 = formTef.Tef.Linhas.ComprovanteCliente.Count Then
                                        Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                                    End If
                                Next

                            End If

                            If formTef.Tef.Linhas.ComprovanteEstabelecimento.Count > 0 Then
                                ' Cleared so that the establishment copy does not repeat the
                                ' client lines just printed.
                                Impressao.Conteudo.Clear()

                                For i As Integer = 0 To formTef.Tef.Linhas.ComprovanteEstabelecimento.Count - 1


                                    Impressao.Conteudo.Add(New cls_impressao(formTef.Tef.Linhas.ComprovanteEstabelecimento(i).Conteudo))

                                    If i + 1 = formTef.Tef.Linhas.ComprovanteEstabelecimento.Count Then
                                        Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                                    End If
                                Next

                            End If

                    End Select

                ' GERTEC ignores the header field and always uses the cut-mark layout.
                Case ModeloTef.GERTEC


                    ' Same cut-mark handling as the REDE ADM branch. Here a printer failure is
                    ' not caught.
                    If formTef.Tef.Linhas._028001MarcaCorte <> "" Then
                        posicaoComprovante = Split(formTef.Tef.Linhas._028001MarcaCorte, ":")
                    Else
                        posicaoComprovante = Split("-1", ":")
                    End If
                    If Not IsNothing(formTef.Tef.Linhas._029ComprovanTef) Then
                        If formTef.Tef.Linhas._029ComprovanTef.Count > 0 Then

                            For i As Integer = 0 To formTef.Tef.Linhas._029ComprovanTef.Count - 1                    ' permite indentificar uma marca que tem no ccomrpovante utilziada para cortar o conteudo dos comprovantes

                                If posicaoComprovante.Length > 0 Then
                                    If i = posicaoComprovante(posicaoComprovanteAtual) Then
                                        imprimeComprovante = True
                                        If (posicaoComprovante.Length - 1) > posicaoComprovanteAtual Then
                                            posicaoComprovanteAtual += 1
                                        End If
                                    Else

                                    End If
                                End If
                                Impressao.Conteudo.Add(New cls_impressao(formTef.Tef.Linhas._029ComprovanTef(i).Conteudo))
                                imprimeComprovante = False

                            Next

                            Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                        Else
                        End If
                    End If
                ' Before printing, each line has double quotes, slashes and backslashes removed
                ' (character codes 34, 47 and 92), and one more character is replaced as written
                ' in the literal.
                Case ModeloTef.SOFTWARE_EXPRESS
                    If Not IsNothing(formTef.Tef.Linhas.ComprovanteCliente) Then
                        If formTef.Tef.Linhas.ComprovanteCliente.Count > 0 Then
                            Dim texto As String = ""
                            Dim textoreplace As String = ""
                            ' Each copy starts from an empty buffer, so the client and
                            ' establishment receipts are printed as separate documents.
                            Impressao.Conteudo.Clear()
                            For i As Integer = 0 To formTef.Tef.Linhas.ComprovanteCliente.Count - 1
                                textoreplace = Replace(formTef.Tef.Linhas.ComprovanteCliente(i).Conteudo, Chr(34), "")
                                textoreplace = Replace(textoreplace, Chr(47), "")
                                textoreplace = Replace(textoreplace, Chr(92), "")
                                textoreplace = Replace(textoreplace, "�", "A")
                                Impressao.Conteudo.Add(New cls_impressao(textoreplace))
                                If i + 1 = formTef.Tef.Linhas.ComprovanteCliente.Count Then
                                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                                End If
                            Next

                        End If
                        ' This block sits inside the null check on the client list, so the
                        ' establishment copy is printed only when the client list exists.
                        If formTef.Tef.Linhas.ComprovanteEstabelecimento.Count > 0 Then
                            Dim texto As String = ""
                            Dim textoreplace As String = ""
                            Impressao.Conteudo.Clear()
                            For i As Integer = 0 To formTef.Tef.Linhas.ComprovanteEstabelecimento.Count - 1
                                textoreplace = Replace(formTef.Tef.Linhas.ComprovanteEstabelecimento(i).Conteudo, Chr(34), "")
                                textoreplace = Replace(textoreplace, Chr(47), "")
                                textoreplace = Replace(textoreplace, Chr(92), "")
                                textoreplace = Replace(textoreplace, "�", "A")
                                Impressao.Conteudo.Add(New cls_impressao(textoreplace))
                                If i + 1 = formTef.Tef.Linhas.ComprovanteEstabelecimento.Count Then
                                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                                End If
                            Next


                        End If
                    End If



                ' An unsupported model prints nothing and reports False rather than raising an
                ' error.
                Case Else
                    Return False
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Asks the print queue to produce the cancellation receipt for the current order. It writes a
    ''' request row to gw_impressor and switches the queue on, without printing here. It requires
    ''' LancamentoDados.NumeroPedido to be greater than zero.
    ''' </summary>
    Public Function ImprimeComprovanteCancelamentoCupomFiscal() As Boolean
        Try
            Inicializar()
            Dim dadosImpressora As New cls_dados_consulta_impressora

            If LancamentoDados.NumeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            dadosImpressora = New cls_dados_consulta_impressora
            With dadosImpressora
                .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                .LocalImpressao = "CAIXA"
                ' The module comes from Abertura.Modulo, the session opening, and BILHETERIA is
                ' sent as BALCAO. A module not listed here leaves ModuloVenda at its default
                ' value.
                Select Case Abertura.Modulo
                    Case ModuloSistema.BALCAO
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case ModuloSistema.BILHETERIA
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case ModuloSistema.CARTAO
                        .ModuloVenda = ModuloVendaEnum.CARTAO
                    Case ModuloSistema.DELIVERY
                        .ModuloVenda = ModuloVendaEnum.DELIVERY
                    Case ModuloSistema.MESA
                        .ModuloVenda = ModuloVendaEnum.MESA
                End Select

                .NumeroControle = LancamentoDados.NumeroPedido
                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.CANCELA_CUPOM
                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
            End With

            ' LocalTrabalho is set to an empty string when it is Nothing, because the insert below
            ' calls ToString on it.
            If IsNothing(dadosImpressora.LocalTrabalho) Then
                dadosImpressora.LocalTrabalho = ""
            End If

            ' Enum fields are stored by name through ToString. cupom, codigo_operador and servico
            ' are fixed at "0", and nome_operador is empty. setor_comanda receives LocalTrabalho
            ' and periferico receives SetorSolicitacao.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor " _
                                                             & "(numero_caixa," _
                                                             & "idloja," _
                                                             & "setor," _
                                                             & "modulo," _
                                                             & "cupom," _
                                                             & "datahora," _
                                                             & "codigo_operador," _
                                                             & "nome_operador," _
                                                             & "solicitacao," _
                                                             & "servico," _
                                                             & "numero_pedido," _
                                                             & "setor_comanda," _
                                                             & "periferico," _
                                                             & "numero_terminal) values (" _
                                                             & "'" & licenca.Cliente(0).DadosFiscais.NumeroCaixa _
                                                             & "','" & licenca.Cliente(0).DadosFiscais.IdLoja _
                                                             & "','" & dadosImpressora.SetorOperacaoImpressao.ToString _
                                                             & "','" & dadosImpressora.ModuloVenda.ToString _
                                                             & "','" & "0" _
                                                             & "','" & utilitarios.ObterDataHoraPadraoMysql _
                                                             & "','" & "0" _
                                                             & "','" _
                                                             & "','" & dadosImpressora.OperacaoSolicitada.ToString _
                                                             & "','" & "0" _
                                                             & "','" & dadosImpressora.NumeroControle _
                                                             & "','" & dadosImpressora.LocalTrabalho.ToString _
                                                             & "','" & dadosImpressora.SetorSolicitacao.ToString _
                                                             & "','" & dadosImpressora.NumeroTerminal _
                                                             & "')", TipoConexaoBancoDados.PADRAO, "", "evrafen")

            ' Called after the insert, so the queue is active once the new request is already in
            ' the table.
            utilitarios.AtivarDesativaImpressor(True)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Queues a dispatch printout for the current order in the same way as the cancellation
    ''' request. The differences are that the module is read from LancamentoDados.Modulo instead of
    ''' Abertura.Modulo and the requested operation is EXPEDICAO_VENDA.
    ''' </summary>
    Public Function ImprimeExpedicao() As Boolean
        Try
            Inicializar()
            Dim dadosImpressora As New cls_dados_consulta_impressora
            If LancamentoDados.NumeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If
            dadosImpressora = New cls_dados_consulta_impressora
            With dadosImpressora
                .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                .LocalImpressao = "CAIXA"
                Select Case LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case ModuloSistema.BILHETERIA
                        .ModuloVenda = ModuloVendaEnum.BALCAO
                    Case ModuloSistema.CARTAO
                        .ModuloVenda = ModuloVendaEnum.CARTAO
                    Case ModuloSistema.DELIVERY
                        .ModuloVenda = ModuloVendaEnum.DELIVERY
                    Case ModuloSistema.MESA
                        .ModuloVenda = ModuloVendaEnum.MESA
                End Select

                .NumeroControle = LancamentoDados.NumeroPedido
                .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.EXPEDICAO_VENDA
                .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.CAIXA
                .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.CAIXA
            End With

            If IsNothing(dadosImpressora.LocalTrabalho) Then
                dadosImpressora.LocalTrabalho = ""
            End If

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_impressor " _
                                                             & "(numero_caixa," _
                                                             & "idloja," _
                                                             & "setor," _
                                                             & "modulo," _
                                                             & "cupom," _
                                                             & "datahora," _
                                                             & "codigo_operador," _
                                                             & "nome_operador," _
                                                             & "solicitacao," _
                                                             & "servico," _
                                                             & "numero_pedido," _
                                                             & "setor_comanda," _
                                                             & "periferico," _
                                                             & "numero_terminal) values (" _
                                                             & "'" & licenca.Cliente(0).DadosFiscais.NumeroCaixa _
                                                             & "','" & licenca.Cliente(0).DadosFiscais.IdLoja _
                                                             & "','" & dadosImpressora.SetorOperacaoImpressao.ToString _
                                                             & "','" & dadosImpressora.ModuloVenda.ToString _
                                                             & "','" & "0" _
                                                             & "','" & utilitarios.ObterDataHoraPadraoMysql _
                                                             & "','" & "0" _
                                                             & "','" _
                                                             & "','" & dadosImpressora.OperacaoSolicitada.ToString _
                                                             & "','" & "0" _
                                                             & "','" & dadosImpressora.NumeroControle _
                                                             & "','" & dadosImpressora.LocalTrabalho.ToString _
                                                             & "','" & dadosImpressora.SetorSolicitacao.ToString _
                                                             & "','" & dadosImpressora.NumeroTerminal _
                                                             & "')", TipoConexaoBancoDados.PADRAO, "", "evrafen")

            utilitarios.AtivarDesativaImpressor(True)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prints one Free Pass ticket per card. The cards come either from numerosCartoesZerador or,
    ''' when that is empty, from MesaMontaSqlMesaCartao as a comma-separated list. The order number
    ''' is required only in the second case.
    ''' </summary>
    Public Function ImprimeFreePass(numeroPedido As Integer, Optional numerosCartoesZerador As String = "") As Boolean
        Try
            Dim numerosCartoes As String = ""
            Inicializar()
            If String.IsNullOrEmpty(numerosCartoesZerador) Then
                If numeroPedido <= 0 Then
                    Throw New Exception("Número do pedido não informado!")
                End If
            End If

            ' License data has to load first, because the ticket header reads the trade name,
            ' legal name and cash register number from licenca.Cliente(0).
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            ' The order number is stored in the shared LancamentoDados before the card list is
            ' built.
            LancamentoDados.NumeroPedido = numeroPedido

            If String.IsNullOrEmpty(numerosCartoesZerador) Then
                numerosCartoes = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, True, "", 0L)
            Else
                numerosCartoes = numerosCartoesZerador
            End If


            If numerosCartoes = "" Then
                Throw New Exception("Não foi possível obter número do cartão!")
            End If

            ' The customer-name lookup uses the order number as given. When a card list is
            ' supplied with order 0, it simply finds no rows and no name is added.
            Dim dtVendaCliente As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT nome_cliente, sobrenome_cliente, nome_completo_cliente,sequencia,numero_pedido FROM gw_vendas WHERE numero_pedido=" & numeroPedido, TipoConexaoBancoDados.PADRAO, "", "evrafen")
            Dim cartoes() As String

            ' Splitting "12,15" gives two cards, so two tickets are printed, labelled "1 de 2" and
            ' "2 de 2".
            cartoes = Split(numerosCartoes, ",")

            Dim versao As String
            versao = utilitarios.ObterVersaoSistema()
            If cartoes.Length <= 0 Then
                Throw New Exception("Não foi possível separar cartões!")
            End If

            Dim tempo As String

            tempo = utilitarios.ObterDataHoraServidor(False)

            For i As Integer = 0 To cartoes.Length - 1
                ' Cleared on every pass, so each card is printed as its own document.
                Impressao.Conteudo.Clear()
                Impressao.Conteudo.Add(New cls_impressao("<e><ce>Free Pass</ce></e>"))
                Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</ce>"))
                Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "</ce>"))

                Impressao.Conteudo.Add(New cls_impressao("<e><ce>" & configuracao.Geral.PalavraChaveFreePass & "</ce></e>"))
                Impressao.Conteudo.Add(New cls_impressao("Nº Caixa: " & licenca.Cliente(0).DadosFiscais.NumeroCaixa))
                Impressao.Conteudo.Add(New cls_impressao("Nº Pedido Base: " & numeroPedido))
                Impressao.Conteudo.Add(New cls_impressao("Operador: " & Abertura.NomeCompletoOperadorAbertura))
                Impressao.Conteudo.Add(New cls_impressao("Data: <e>" & utilitarios.DataHoraServidor & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("<e>" & i + 1 & " de " & cartoes.Length & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Cartão: <e>" & cartoes(i) & "</e>"))

                If dtVendaCliente.Rows.Count > 0 Then
                    ' Called only when the order has a customer row. It receives the last line
                    ' added, the card line, followed by a newline.
                    ConteudoImpressaoIncluirNomeCliente(dtVendaCliente, Impressao.Conteudo.Last.Documento & vbNewLine, False)
                End If
                Impressao.Conteudo.Add(New cls_impressao("========================================"))
                Impressao.Conteudo.Add(New cls_impressao("<n>" & utilitarios.VersaoSistemaCompleto & "</n>"))

                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)


            Next
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prints one parking payment receipt for each finished, non-deleted gw_estacionamento row of
    ''' the current store, taking the order numbers in turn. An order with no matching rows prints
    ''' nothing. A Nothing array is rejected before any query runs.
    ''' </summary>
    Public Function imprimirComprovanteEstacionamento(numerosPedidos() As String) As Boolean
        Try
            Inicializar()
            Dim gw_estacionamento As New List(Of gw_estacionamento)
            If IsNothing(numerosPedidos) Then
                Throw New Exception("NÚMERO DE PEDIDO NÃO INFORMADO, NÃO SERÁ POSSÍVEL IMPRIMIR COMPROVANTE DE PAGAMENTO DO ESTACIONAMENTO.")
            End If

            For Each numeroPedido In numerosPedidos

                ' Rows come back ordered by id, so the receipts for one order print in that order.
                gw_estacionamento = utilitarios.ConvertDataTableToListObject(Of gw_estacionamento)(utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_estacionamento WHERE numero_pedido='" & EscapaValorSql(numeroPedido) & "' AND excluido=0 AND finalizado = 1 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id ", TipoConexaoBancoDados.PADRAO, "", "evrafen"))


                For Each estacionamento In gw_estacionamento
                    Impressao.Conteudo.Clear()
                    Impressao.Conteudo.Add(New cls_impressao("<e><ce>Pagamento Estacionamento</ce></e>"))
                    Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</ce>"))
                    Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "</ce>"))
                    ' Fills an empty value with dashes to a width of 42, which gives the separator
                    ' line.
                    Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "-", 42, PosicaoConteudo.DIREITA)))
                    Impressao.Conteudo.Add(New cls_impressao("Data: " & utilitarios.DataHoraServidor))
                    Impressao.Conteudo.Add(New cls_impressao("Ticket: <e>" & estacionamento.ticket_placa & "</e>"))

                    If Not String.IsNullOrEmpty(estacionamento.nome_convenio) Then
                        Impressao.Conteudo.Add(New cls_impressao("Convenio: <e>" & estacionamento.nome_convenio & "</e>"))
                    End If

                    ' Formatted with Brazilian grouping, so 1234.5 appears as 1.234,50.
                    Impressao.Conteudo.Add(New cls_impressao("Total: <e> R$ " & estacionamento.valor_total.ToString("N2", New CultureInfo("pt-br")) & "</e>"))
                    Impressao.Conteudo.Add(New cls_impressao("Entrada: " & estacionamento.datahora_entrada))
                    Impressao.Conteudo.Add(New cls_impressao("Saida: " & estacionamento.datahora_saida))
                    Impressao.Conteudo.Add(New cls_impressao("Tolerancia: <e>" & estacionamento.datahora_tolerancia & "</e>"))
                    Impressao.Conteudo.Add(New cls_impressao("========================================"))
                    Impressao.Conteudo.Add(New cls_impressao("<n>" & utilitarios.VersaoSistemaCompleto & "</n>"))

                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)

                Next
            Next
            Return True

        Catch ex As Exception
            ' The caught exception is rethrown as it is, so unlike the other methods here callers
            ' see its original type.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Only calls Inicializar. With no Return statement, the function gives back Boolean's default,
    ''' False.
    ''' </summary>
    Public Function ImprimeFechamentoCaixaECF() As Boolean
        Try
            Inicializar()


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
