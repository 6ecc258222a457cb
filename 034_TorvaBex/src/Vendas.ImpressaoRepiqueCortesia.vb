' Prints non-fiscal slips from local database rows and answers two yes/no checks on payments
' already recorded for the current order. Each printing method calls Inicializar and loads the
' license data, then reads rows filtered by the store id of the first licensed client. For each
' row it clears Impressao.Conteudo, fills it and sends it to ImprimeDocumentoNaoFiscal, so one
' slip prints per row. ValidarRecebimentoTEF and PenduraJaLancada take the order number from
' LancamentoDados, and PenduraCabecalhoExtrato only appends header lines for a caller that prints
' afterwards.
Imports GwCadastro
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwFormControles
Imports GwKdsDLL
Imports GwLicenca
Imports GwTef
Imports CytaRio
Imports System.Data

Partial Public Class Vendas

    ''' <summary>
    ''' The same numeroPedido parameter is matched against numero_pedido when automatico is True and
    ''' against the row id when it is False. Returns True after every row has printed. Any failure
    ''' is rethrown as a new Exception that carries only the original message.
    ''' </summary>
    Public Function ImprimiRepique(numeroPedido As Integer, Optional automatico As Boolean = True, Optional reimpressao As Boolean = False) As Boolean
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")

            Dim dt As New DataTable
            Dim qtde As Integer = 0
            ' Slip width in characters, used both for aligning the value line and for the
            ' separator.
            Dim max As Integer = 42

            If automatico Then
                ' In automatic mode several non-deleted rows can share one order number, and each
                ' prints as its own slip.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Else
                dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and id='" & numeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End If

            If dt.Rows.Count <= 0 Then Throw New Exception("Repique não encontrado!")

            ' The list is created here, while ImprimirCortesia only clears it and so needs
            ' Conteudo to exist already.
            Impressao.Conteudo = New List(Of cls_impressao)

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Cleared on every iteration so that each slip holds only the current row's lines.
                Impressao.Conteudo.Clear()
                Impressao.Conteudo.Add(New cls_impressao("<e>Repique</e>"))

                ' A reprint gets a second emphasized title line under the first.
                If reimpressao Then Impressao.Conteudo.Add(New cls_impressao("<e>Reimpressao</e>"))

                Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & dt.Rows(i).Item("datahora")))
                Impressao.Conteudo.Add(New cls_impressao("Data Base: " & dt.Rows(i).Item("data_base")))
                Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & Date.Now))
                Impressao.Conteudo.Add(New cls_impressao("Nº Caixa: " & dt.Rows(i).Item("numero_caixa")))
                Impressao.Conteudo.Add(New cls_impressao("Atendente: " & dt.Rows.Item(i).Item("nome_Atendente")))

                Impressao.Conteudo.Add(New cls_impressao("Operador: " & dt.Rows.Item(i).Item("nome_operador")))
                If automatico Then
                    Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: " & dt.Rows.Item(i).Item("numero_pedido")))
                Else
                    ' Manual lookups were made by id, so the id is printed in place of the order
                    ' number.
                    Impressao.Conteudo.Add(New cls_impressao("Id: " & dt.Rows.Item(i).Item("id")))
                End If

                ' The space count is the width minus the label (42 - 13 = 29), minus twice the
                ' formatted value's length. An 8-character value leaves 29 - 16 = 13 spaces, and a
                ' zero or negative result is raised to 1 so that the label and value stay apart.
                qtde = max - Len("Valor Repique")
                qtde = qtde - (Len(utilitarios.FormataMoedaBrasil(dt.Rows(i).Item("valor"), True, 2)) * 2)
                If Not qtde > 0 Then qtde = 1

                Impressao.Conteudo.Add(New cls_impressao("Valor Repique" & Space(qtde) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i).Item("valor"), True, 2) & "</e>"))
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", max, PosicaoConteudo.DIREITA)))

                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints one courtesy slip per gw_cortesia row for the order. This query has no excluido
    ''' filter. Each row loads its client into the shared cadastro.Cliente, and a failed load stops
    ''' the loop, so slips for earlier rows are already printed.
    ''' </summary>
    Public Function ImprimirCortesia(numeroPedido As Integer) As Boolean
        Try
            Inicializar()

            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")

            Dim dt As New DataTable
            ' This slip is 48 characters wide, against 42 for the other slip.
            Dim max As Integer = 48
            Dim qtde As Integer = 0

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cortesia where numero_pedido='" & numeroPedido & "' and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If dt.Rows.Count <= 0 Then Throw New Exception("Não foi possível obter os dados da cortesia!")

            ' The store id is set once because every row comes from the same store.
            cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            For i As Integer = 0 To dt.Rows.Count - 1

                cadastro.Cliente.CodigoCliente = dt.Rows(i).Item("codigo_cliente")
                ' The exception message includes the client code that could not be found.
                If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then Throw New Exception("Não foi possível obter os dados do cliente no cadastro segue o código: " & cadastro.Cliente.CodigoCliente)

                Impressao.Conteudo.Clear()


                Impressao.Conteudo.Add(New cls_impressao("<e>Comprovante de Cortesia</e>"))
                Impressao.Conteudo.Add(New cls_impressao("Código Cliente: " & cadastro.Cliente.CodigoCliente))
                Impressao.Conteudo.Add(New cls_impressao("Nome Cliente: " & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome))

                ' Only the first registered phone is printed, and the line is left out when there
                ' is none.
                If cadastro.Cliente.Telefone.Count > 0 Then
                    Impressao.Conteudo.Add(New cls_impressao("Telefone: " & cadastro.Cliente.Telefone.Item(0).Ddd & " " & cadastro.Cliente.Telefone.Item(0).Telefone))
                End If

                Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & dt.Rows(i).Item("datahora")))
                Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & Date.Now))

                Impressao.Conteudo.Add(New cls_impressao("Data Base: " & dt.Rows(i).Item("data_base")))
                Impressao.Conteudo.Add(New cls_impressao("Nº Cx: " & dt.Rows(i).Item("numero_caixa")))


                Impressao.Conteudo.Add(New cls_impressao("Operador: " & dt.Rows(i).Item("nome_operador")))
                Impressao.Conteudo.Add(New cls_impressao("Gerente: " & dt.Rows(i).Item("nome_gerente")))
                Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: " & dt.Rows(i).Item("numero_pedido")))

                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "-", max, PosicaoConteudo.DIREITA)))

                ' 48 - 14 = 34 before the value's length is taken off twice, with the same floor
                ' of one space.
                qtde = max - Len("Valor Cortesia")
                qtde = qtde - (Len(utilitarios.FormataMoedaBrasil(dt.Rows(i).Item("valor_cortesia"), True, 2)) * 2)
                If Not qtde > 0 Then qtde = 1

                Impressao.Conteudo.Add(New cls_impressao("Valor Cortesia" & Space(qtde) & "<e>" & utilitarios.FormataMoedaBrasil(dt.Rows(i).Item("valor_cortesia"), True, 2) & "</e>"))
                ' The blank lines and the 20-character underline leave room for the client to
                ' sign.
                Impressao.Conteudo.Add(New cls_impressao(""))
                Impressao.Conteudo.Add(New cls_impressao(""))
                Impressao.Conteudo.Add(New cls_impressao("Ass: " & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome))
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "_", 20, PosicaoConteudo.DIREITA)))
                Impressao.Conteudo.Add(New cls_impressao(""))

                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", max, PosicaoConteudo.DIREITA)))

                Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' No return type is declared, so the Boolean result comes back as Object. The result is True
    ''' only when a non-deleted TEF row with this id exists in gw_caixa_detalha for the current
    ''' order and store. An order number of zero or less throws before any query runs.
    ''' </summary>
    Public Function ValidarRecebimentoTEF(id As Integer)
        Try

            Inicializar()
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Número de pedido não informado para Validação de pagamento do TEF!")

            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_caixa_detalha WHERE idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' AND numero_pedido='" & LancamentoDados.NumeroPedido & "' AND tef=1 AND excluido=0 AND id='" & id & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return (dt.Rows.Count > 0)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function PenduraJaLancada() As Boolean
        Try
            Inicializar()

            ' Any non-deleted row of type PENDURA for the current order and store counts as
            ' already posted.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_caixa_detalha where idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' and tipo='PENDURA' and excluido=0", TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return (dt.Rows.Count > 0)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' dtDados must have at least one row, because the client code is read from row 0. When
    ''' eExtratoEmpresa is True the client is not reloaded. The code is still overwritten, but the
    ''' name, type and phone come from whatever cadastro.Cliente already held.
    ''' </summary>
    Private Function PenduraCabecalhoExtrato(dtDados As DataTable, eSintetico As Boolean, dataInicial As Date, dataFinal As Date, eExtratoEmpresa As Boolean) As Boolean
        Try
            ' Refreshes utilitarios.DataHoraServidor, which is used for the print date line below.
            utilitarios.ObterDataHoraServidor(False)

            cadastro.Cliente.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = dtDados.Rows.Item(0).Item("cod_cliente")

            If Not eExtratoEmpresa Then

                If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CODIGO) Then Throw New Exception("Não foi possível obter os dados do cliente no cadastro segue o código: " & cadastro.Cliente.CodigoCliente)

            End If

            ' Only the title text depends on eSintetico; the other header lines are the same for
            ' both kinds.
            Impressao.Conteudo.Add(New cls_impressao("<e>Extrato " & IIf(eSintetico, "Sintetico", "Analitico") & "</e>"))
            Impressao.Conteudo.Add(New cls_impressao("Período: " & dataInicial.Date & " a " & dataFinal.Date))
            Impressao.Conteudo.Add(New cls_impressao("Data Impressao: " & utilitarios.DataHoraServidor))
            Impressao.Conteudo.Add(New cls_impressao("Operador Impressao: " & Abertura.NomeCompletoOperadorAbertura))
            Impressao.Conteudo.Add(New cls_impressao("Código Cliente: " & cadastro.Cliente.CodigoCliente))

            ' A natural person prints only Nome, and any other person type prints Nome followed by
            ' Sobrenome.
            If cadastro.Cliente.TipoPessoaEnum = TipoPessoaEnum.FISICA Then
                Impressao.Conteudo.Add(New cls_impressao("Nome Cliente: " & cadastro.Cliente.Nome))
            Else
                Impressao.Conteudo.Add(New cls_impressao("Nome Cliente: " & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome))
            End If

            If cadastro.Cliente.Telefone.Count > 0 Then
                Impressao.Conteudo.Add(New cls_impressao("Telefone: " & cadastro.Cliente.Telefone.Item(0).Ddd & " " & cadastro.Cliente.Telefone.Item(0).Telefone))
            End If

            ' Ends the header with a single-line separator tag, so the caller's detail lines
            ' follow it.
            Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
