' Builds and prints customer account statements, runs order and payment-receipt printing as
' background tasks, and issues delivery control numbers from a local MySQL table. Statement lines
' collect in the shared Impressao.Conteudo buffer. The per-company entry point clears that buffer
' once. It then fills it by calling the analytic or synthetic routine with the company flag set,
' so those routines neither clear nor print. Finally it sends the whole buffer as one non-fiscal
' document. Called on its own, each routine clears the buffer itself and prints its own result.
' Most async calls here are blocked on with GetAwaiter().GetResult(), so these Async functions run
' synchronously on the caller's thread.
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports GwEnum
Imports GwLicenca
Imports CytaRio
Imports GwCadastro
Imports System.Drawing.Printing
Imports GwFiscal
Imports Newtonsoft.Json
Imports GwTef
Imports GwKdsDll
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports RestSharp
Imports Ionic.Zip
Imports MireVel
Imports GwValetDLL
Imports GwFormControles
Imports GwEstoque

Partial Public Class Vendas

#Region "Pendura"

    ''' <summary>
    ''' Each row of dtDados must carry cod_cliente. Every client's statement for the date range is
    ''' appended under one shared header, so the whole batch prints together. With no rows, only
    ''' what the header adds reaches the printer.
    ''' </summary>
    Private Async Function PenduraExtratoSinteticoEmpresa(ByVal dtDados As DataTable, ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal eAnalitico As Boolean) As Task(Of Boolean)

        Try

            Dim dtExtrato As New DataTable

            Impressao.Conteudo.Clear()

            PenduraCabecalhoExtrato(dtDados, True, dataInicial, dataFinal, True)

            For i As Integer = 0 To dtDados.Rows.Count - 1

                ' Blocks on the query instead of awaiting it, so clients are fetched one after
                ' another.
                dtExtrato = Pendura.ConsulaExtratoClienteAsync(CLng(dtDados.Rows(i).Item("cod_cliente")), OpcaoPesquisaCliente.CODIGO, dataInicial, dataFinal).GetAwaiter().GetResult()

                If eAnalitico Then
                    ' Passing True keeps the callee from clearing the buffer or printing, so its
                    ' lines join this combined document.
                    PenduraExtratoAnalico(dtExtrato, True).GetAwaiter().GetResult()
                Else
                    PenduraImpressaoExtratoSintetico(dataInicial, dataFinal, CLng(dtDados.Rows(i).Item("cod_cliente")), dtExtrato, True).GetAwaiter().GetResult()
                End If

            Next

            If Impressao.Conteudo.Count > 0 Then
                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
            End If

            Return True

        Catch ex As Exception

            ' Only the message is carried over, so callers lose the original exception type and
            ' stack trace.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Prints every order listed in dtDados through ImprimirPendura, using its numero_pedido, with
    ''' 42 as the last argument. When eExtratoEmpresas is False, the buffer is cleared first and
    ''' printed at the end. Otherwise the lines are left for the caller to print.
    ''' </summary>
    Private Async Function PenduraExtratoAnalico(ByVal dtDados As DataTable, ByVal eExtratoEmpresas As Boolean) As Task(Of Boolean)

        Try

            If Not eExtratoEmpresas Then
                Impressao.Conteudo.Clear()
            End If

            For i As Integer = 0 To dtDados.Rows.Count - 1
                ImprimirPendura(CInt(dtDados.Rows(i).Item("numero_pedido")), True, 42)
            Next

            If Not eExtratoEmpresas Then
                If Impressao.Conteudo.Count > 0 Then
                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                End If
            End If

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    Private Async Function PenduraImpressaoExtratoSintetico(ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal codigoClienteConsulta As Long, ByVal dtDados As DataTable, ByVal eExtratoEmpresa As Boolean) As Task(Of Boolean)

        Try

            ' Column widths for the statement lines. Each is recomputed per row as the width minus
            ' the text length, and floored at 1 so adjacent fields never touch.
            Dim espacoPedido As Integer = 7
            Dim espacoData As Integer = 17
            Dim espacoValor As Integer = 10
            Dim espacoSaldo As Integer = 14

            If Not eExtratoEmpresa Then
                Impressao.Conteudo.Clear()
            End If

            If dtDados.Rows.Count > 0 Then

                PenduraCabecalhoExtrato(dtDados, True, dataInicial, dataFinal, False)

                Impressao.Conteudo.Add(New cls_impressao("Pedido Data                  Valor         Saldo"))
                Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))

                For i As Integer = 0 To dtDados.Rows.Count - 1

                    ' Example: order 1234 gives 7 - 4 = 3 spaces after it, so the date starts at
                    ' column 8.
                    espacoPedido = 7 - Len(dtDados.Rows(i).Item("numero_pedido").ToString)
                    If Not espacoPedido > 0 Then espacoPedido = 1

                    espacoData = 17 - Len(utilitarios.FormataDataHoraBrasilSemSegundos(CDate(dtDados.Rows(i).Item("datahora"))))
                    If Not espacoData > 0 Then espacoData = 1

                    ' The value column is right-aligned: its padding goes before the amount. On
                    ' credit rows the " C" suffix counts toward the width. Example: a 6-character
                    ' amount on a credit row gives 10 - 8 = 2 spaces.
                    espacoValor = 10 - Len(utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i).Item("valor_pendura")), True, 2) & IIf(dtDados.Rows(i).Item("tipo_operacao") = "CREDITO", " C", ""))
                    If Not espacoValor > 0 Then espacoValor = 1

                    ' The balance is right-aligned the same way within 14 characters after the
                    ' value column.
                    espacoSaldo = 14 - Len(utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i).Item("saldo")), True, 2))
                    If Not espacoSaldo > 0 Then espacoSaldo = 1

                    Impressao.Conteudo.Add(New cls_impressao(dtDados.Rows(i).Item("numero_pedido") & Space(espacoPedido) _
                                                             & utilitarios.FormataDataHoraBrasilSemSegundos(CDate(dtDados.Rows(i).Item("datahora"))) & Space(espacoData) _
                                                             & Space(espacoValor) & utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i).Item("valor_pendura")), True, 2) _
                                                             & IIf(dtDados.Rows(i).Item("tipo_operacao") = "CREDITO", " C", "") _
                                                             & Space(espacoSaldo) & utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i).Item("saldo")), True, 2)))

                    Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))

                Next

                ' The last row's saldo is taken as the closing balance, so dtDados is expected in
                ' the order its running balance builds up. The text is right-aligned within 24
                ' characters inside the <e> tags.
                espacoSaldo = 24 - Len("Saldo Final " & utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(dtDados.Rows.Count - 1).Item("saldo")), True, 2))
                If Not espacoSaldo > 0 Then espacoSaldo = 1

                Impressao.Conteudo.Add(New cls_impressao("<e>" & Space(espacoSaldo) & "Saldo Final " & utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(dtDados.Rows.Count - 1).Item("saldo")), True, 2) & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))
                Impressao.Conteudo.Add(New cls_impressao("<c>" & utilitarios.VersaoSistemaCompleto & "</c>"))

            End If

            ' In company mode nothing is printed here; the caller prints the combined buffer.
            If Impressao.Conteudo.Count > 0 Then
                If Not eExtratoEmpresa Then
                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                End If
            End If

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

#End Region

#Region "Impressao"

    ''' <summary>
    ''' Runs ImprimePedido on a thread-pool thread. Any exception is swallowed and reported only as
    ''' a False result.
    ''' </summary>
    Public Async Function ImprimePedidoAsync(ByVal acionarImpressor As Boolean) As Task(Of Boolean)

        Try

            Await Task.Run(Sub() ImprimePedido(acionarImpressor))

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Same pattern as ImprimePedidoAsync. The defaults give 48 normal columns, 24 high-font
    ''' columns and terminal 0.
    ''' </summary>
    Public Async Function ImprimeComprovantePagamentoAsync(ByVal numeroPedido As Integer, Optional ByVal qtdColuna As Integer = 48, Optional ByVal qtdColunaFonteAlta As Integer = 24, Optional ByVal numeroTerminal As Integer = 0) As Task(Of Boolean)

        Try

            Await Task.Run(Sub() ImprimeComprovantePagamento(numeroPedido, qtdColuna, qtdColunaFonteAlta, numeroTerminal))

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

#End Region

#Region "Delivery"

    ''' <summary>
    ''' Derives a sequential control number from the auto-increment id of gw_numero_controle. It
    ''' inserts a row for this register, reads back the highest id for it, then deletes the older
    ''' rows so only the latest remains per register.
    ''' </summary>
    Public Async Function DeliveryGeraNumeroControleAsyncronica() As Task(Of Boolean)

        Try

            Inicializar()

            Dim dtNumeroControle As New DataTable

            ' License data is loaded only when absent, because NumeroCaixa is read from its first
            ' client entry.
            If Not licenca.Cliente.Count > 0 Then
                If Not licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult() Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            utilitarios.RealizaConecaoMysqlDataTableAsync("insert into gw_numero_controle (numero_caixa) values ('" & CStr(licenca.Cliente(0).DadosFiscais.NumeroCaixa) & "')", TipoConexaoBancoDados.Local, "").GetAwaiter().GetResult()

            dtNumeroControle = utilitarios.RealizaConecaoMysqlDataTableAsync("select id from gw_numero_controle where numero_caixa='" & CStr(licenca.Cliente(0).DadosFiscais.NumeroCaixa) & "' order by id desc", TipoConexaoBancoDados.Local, "").GetAwaiter().GetResult()

            If dtNumeroControle.Rows.Count > 0 Then

                utilitarios.RealizaConecaoMysqlDataTableAsync("delete from gw_numero_controle where id<'" & dtNumeroControle.Rows(0).Item("id") & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", TipoConexaoBancoDados.Local, "").GetAwaiter().GetResult()

                ' The number is handed back through LancamentoDados.NumeroControleDelivery; the
                ' True result only signals success.
                LancamentoDados.NumeroControleDelivery = CInt(dtNumeroControle.Rows(0).Item("id"))

                Return True

            End If

            ' Reached only when the select returned no rows for this register.
            Throw New Exception("Não foi possível selecionar o numero de controle!")

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

#End Region

End Class
