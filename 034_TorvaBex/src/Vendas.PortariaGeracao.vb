' Generates ranges of portaria cards in gw_portaria_cadastro, stores the product list for each
' generation in gw_portaria_produto, links dependent cards to a master card and a table, and
' checks pendura totals against credit limits. PortariaGerar takes one generation number for the
' whole range and checks each card number. It inserts a row for each accepted card, finds its id
' again, and fills the remaining fields. It then hands the products to PortariaGravaProduto under
' that same number. Every method reads the store id from licenca.Cliente(0), so the license data
' must load first.
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwEstoque
Imports Gw.Fiscal
Imports GwLicenca
Imports CytaRio
Imports GwEnum.Enuns
Imports GwTef
Imports System.Linq

Partial Public Class Vendas

#Region "Gerar Cartão portaria"


    ''' <summary>
    ''' Returns True when it finishes. On any failure the caller gets a new exception that carries
    ''' only the original message. Card numbers that are skipped do not raise an error; they are
    ''' collected as occurrence text instead.
    ''' </summary>
    Public Function PortariaGerar(ByVal inicioCartao As Decimal, ByVal finalCartao As Decimal, ByVal limiteConsumo As Decimal, ByVal dtProdutos As DataTable) As Boolean
        Try
            Inicializar()

            Dim dados As New DataTable
            Dim strOcorrencia As String = ""
            ' Taken once before the loop, so every card and product row written by this call
            ' shares the same numero_geracao. That shared value is what later updates and product
            ' lookups filter on.
            Dim gera As Integer = PortariaGeraNumero()
            Dim validado As Integer = 0
            ' Counts accepted cards. Products are written inside the loop only while this is still
            ' 1, which means once, at the first accepted card.
            Dim contProduto As Integer = 1
            ' Must succeed before anything else, because IdLoja, NumeroCaixa and the company names
            ' all come from licenca.Cliente(0).
            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")

            ' The range is inclusive. For example, 10 to 12 yields three cards and 5 to 5 yields
            ' one, while 12 to 10 is rejected by the third check.
            If inicioCartao <= 0 Then Throw New Exception("Inicio inválido!")
            If finalCartao <= 0 Then Throw New Exception("Final inválido!")
            If inicioCartao > finalCartao Then Throw New Exception("Inicio superior ao final!")

            configuracao.ObterConfiguracao(0)

            LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            ' Stored as 1 or 0 in the validado column, so with that configuration on the cards are
            ' created already validated.
            validado = IIf(configuracao.Geral.PortariaGerarCartaoJaValidado, 1, 0)

            ' When no cash session is open, today's date is used as the base movement date so
            ' data_base still gets a value. The operator fields keep whatever Abertura already
            ' holds.
            If Not Abertura.VerificaCaixaAberto(0) Then
                Abertura.DataBaseMovimento = Date.Now.Date
                Abertura.DataHoraAbertura = Date.Now
            End If

            For cont = inicioCartao To finalCartao
                ' The block check below is called without the card number, so each iteration first
                ' stores the current number in this shared field.
                LancamentoDados.MesaCartao = cont

                ' Each skip reason adds one line to strOcorrencia. Only the first line has no
                ' leading CrLf, so the text reads as one message per line.
                If PortariaVerificaCartaoGerado(CInt(cont), False) Then
                    If strOcorrencia = "" Then
                        strOcorrencia = "Cartão Nº: " & cont & " já gerado"
                    Else
                        strOcorrencia = strOcorrencia & vbCrLf & "Cartão Nº: " & cont & " já gerado"
                    End If
                    Continue For
                End If

                If MesaVerificaMesaComItemLancado(CInt(cont)) > 0 Then
                    If strOcorrencia = "" Then
                        strOcorrencia = "Cartão Nº: " & cont & " com movimento"
                    Else
                        strOcorrencia = strOcorrencia & vbCrLf & "Cartão Nº: " & cont & " com movimento"
                    End If
                    Continue For
                End If

                If MesaBloqueioVerificaSeEstaBloqueado() Then
                    If strOcorrencia = "" Then
                        strOcorrencia = "Cartão Nº: " & cont & " Bloqueado"
                    Else
                        strOcorrencia = strOcorrencia & vbCrLf & "Cartão Nº: " & cont & " Bloqueado"
                    End If
                    Continue For
                End If

                ' The insert writes only the store and the card number. The row's id is then found
                ' by querying again with excluido=0, baixa=0 and validado=0.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_portaria_cadastro (idloja,numero_cartao) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & cont & "')", , "", "evrafen")

                dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_portaria_cadastro where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & cont & "' and baixa=0 and validado=0", , "", "evrafen")

                ' If the new row cannot be found, the card is reported as a generation error and
                ' no other fields are written for it.
                If dados.Rows.Count > 0 Then

                    ' Fills the newly inserted row. The validado_* columns are filled whatever the
                    ' validado flag is, and limit, range and generation number are copied onto
                    ' every card of the range.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set " & _
                                                             "numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," & _
                                                             "fantasia='" & Replace(licenca.Cliente(0).DadosFiscais.Fantasia, "'", "''") & "'," & _
                                                             "razao_social='" & Replace(licenca.Cliente(0).DadosFiscais.RazaoSocial, "'", "''") & "'," & _
                                                             "codigo_operador='" & Abertura.CodigoOperadorAbertura & "'," & _
                                                             "nome_operador='" & Replace(Abertura.NomeCompletoOperadorAbertura, "'", "''") & "'," & _
                                                             "data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," & _
                                                             "datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," & _
                                                             "limite='" & utilitarios.FormataMoedaMysql(limiteConsumo, 2, True) & "'," & _
                                                             "numero_inicial='" & inicioCartao & "'," & _
                                                             "numero_final='" & finalCartao & "'," & _
                                                             "numero_geracao='" & gera & "'," & _
                                                             "validado='" & validado & "'," & _
                                                             "validado_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "'," & _
                                                             "validado_codigo_operador='" & Abertura.CodigoOperadorAbertura & "'," & _
                                                             "validado_nome_operador='" & Replace(Abertura.NomeCompletoOperadorAbertura, "'", "''") & "'," & _
                                                             "validado_terminal='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'" & _
                                                             " where id='" & dados.Rows(0).Item("id") & "'", , "", "evrafen")

                    ' When cards are born validated, products are written at the first accepted
                    ' card. The second call after the loop finds those rows by product code and
                    ' generation, so it updates them instead of inserting duplicates.
                    If configuracao.Geral.PortariaGerarCartaoJaValidado Then
                        If contProduto = 1 Then
                            PortariaGravaProduto(dtProdutos, gera)
                        End If
                    End If
                    contProduto = contProduto + 1
                Else
                    If strOcorrencia = "" Then
                        strOcorrencia = "Cartão Nº: " & cont & " erro na sua geração"
                    Else
                        strOcorrencia = strOcorrencia & vbCrLf & "Cartão Nº: " & cont & " erro na sua geração"
                    End If
                    Continue For
                End If
            Next

            ' Mid keeps at most 499 characters. The text is written to every row of this
            ' generation, including cards that were generated successfully.
            If Not strOcorrencia = "" Then
                utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set ocorrencia='" & Mid(strOcorrencia, 1, 499) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_geracao='" & gera & "'", , "", "evrafen")
            End If

            ' Lets the caller read what was skipped. It is an empty string when every number in
            ' the range was generated.
            _ocorrencia = strOcorrencia

            ' Runs even when every card was skipped, so products can be stored under a generation
            ' number that has no cards.
            PortariaGravaProduto(dtProdutos, gera)

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates one product row per input row, keyed by product code, generation number
    ''' and store. The input table must have the columns codigo_produto, descricao_produto, und,
    ''' valor_unitario, qtd and total. A null or empty table writes nothing and returns True.
    ''' </summary>
    Public Function PortariaGravaProduto(ByVal dtProdutos As DataTable, ByVal numeroControle As Integer) As Boolean
        Try
            Inicializar()
            Dim dados As New DataTable

            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível obter os dados da licença!")

            If Not IsNothing(dtProdutos) Then
                If dtProdutos.Rows.Count > 0 Then
                    Dim idProduto As Integer

                    ' A zero or negative control number is replaced by a new one from
                    ' PortariaGeraNumero. This lets the method be called on its own, outside a
                    ' card generation.
                    If numeroControle <= 0 Then
                        numeroControle = PortariaGeraNumero()
                    End If

                    For cont = 0 To dtProdutos.Rows.Count - 1
                        ' If the same product code appears twice in the input, both rows hit the
                        ' same record, and the values from the later row remain.
                        dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_portaria_produto where codigo_produto='" & Replace(Convert.ToString(dtProdutos.Rows(cont).Item("codigo_produto")), "'", "''") & "' and numero_geracao='" & numeroControle & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , "", "evrafen")

                        If dados.Rows.Count > 0 Then
                            idProduto = dados.Rows(0).Item("id")
                        Else
                            ' After the insert, the id is looked up again by the same key. If it
                            ' is still not found, an exception stops the loop, and the rows
                            ' already processed stay written.
                            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_portaria_produto (idloja,numero_geracao,codigo_produto) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & numeroControle & "','" & Replace(Convert.ToString(dtProdutos.Rows(cont).Item("codigo_produto")), "'", "''") & "')", , "", "evrafen")

                            dados = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_portaria_produto where codigo_produto='" & Replace(Convert.ToString(dtProdutos.Rows(cont).Item("codigo_produto")), "'", "''") & "' and numero_geracao='" & numeroControle & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , "", "evrafen")

                            If dados.Rows.Count > 0 Then
                                idProduto = dados.Rows(0).Item("id")
                            Else
                                Throw New Exception("Não foi possível selecionar o produto!")
                            End If
                        End If

                        ' Unit price and total are formatted with 2 decimals and quantity with 4,
                        ' so for example qtd 1.5 is sent with four decimal places.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_produto set " & _
                                                                 "numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," & _
                                                                 "descricao_produto='" & Replace(Convert.ToString(dtProdutos.Rows(cont).Item("descricao_produto")), "'", "''") & "'," & _
                                                                 "und='" & Replace(Convert.ToString(dtProdutos.Rows(cont).Item("und")), "'", "''") & "'," & _
                                                                 "valor_unitario='" & utilitarios.FormataMoedaMysql(dtProdutos.Rows(cont).Item("valor_unitario"), 2, True) & "'," & _
                                                                 "qtd='" & utilitarios.FormataMoedaMysql(dtProdutos.Rows(cont).Item("qtd"), 4, True) & "'," & _
                                                                 "total='" & utilitarios.FormataMoedaMysql(dtProdutos.Rows(cont).Item("total"), 2, True) & "'" & _
                                                                 " where id='" & idProduto & "'", , "", "evrafen")

                    Next
                End If
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


#End Region

#Region "Portaria controle consumo"

    ''' <summary>
    ''' Returns True when an active, validated, unblocked, non-master card is linked to this table,
    ''' and leaves that card's number in LancamentoDados.NumeroMesa. With validar set, the table
    ''' must exist in the map, have no items and not be closed, otherwise a descriptive exception is
    ''' raised.
    ''' </summary>
    Public Function PortariaVerificaMesaVinculada(ByVal numeroMesa As Integer, Optional validar As Boolean = True) As Boolean
        Try
            ' Checked before Inicializar, so a zero or negative table number fails without loading
            ' anything.
            If numeroMesa <= 0 Then Throw New Exception("Mesa inválida!")

            Inicializar()

            If validar Then
                If Not MesaMapaVerificaMesaCadastrada(numeroMesa, CytaRio.ModuloSistema.MESA) Then Throw New Exception("Mesa fora da arêa de atendimento!")
                If MesaVerificaMesaComItemLancado(CInt(numeroMesa)) > 0 Then Throw New Exception("Mesa com movimento!")
                ' The closed-table check takes no argument, so the table number is placed in the
                ' shared field first.
                LancamentoDados.MesaCartao = numeroMesa
                If MesaVerificaMesaCartaoFechada() Then Throw New Exception("Mesa fechada!")
            End If

            Dim dtPortaria As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select numero_cartao from gw_portaria_cadastro where mesa_vinculacao='" & numeroMesa & "' and excluido=0 and cartao_master = 0 and validado=1 and bloqueado=0 and baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , "", "evrafen")
            If dtPortaria.Rows.Count > 0 Then
                ' If several cards are linked to the table, only the first row returned is used.
                LancamentoDados.NumeroMesa = dtPortaria.Rows(0).Item("numero_cartao")
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sets the master card and the linked table on the card whose number matches
    ''' dependente.numero_cartao. Only active, validated, unblocked rows without baixa are changed.
    ''' The method returns True whether or not any row matched.
    ''' </summary>
    Public Function PortariaVinculaMesaCartaoMaster(ByVal dependente As GwOffice.Models.gw_portaria_cadastro) As Boolean
        Try
            Inicializar

            utilitarios.RealizaConecaoMysqlDataTable("update gw_portaria_cadastro set cartao_master='" & dependente.cartao_master & "',mesa_vinculacao='" & dependente.mesa_vinculacao & "' where excluido=0 And validado=1 And bloqueado=0 And baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_cartao='" & dependente.numero_cartao & "'", , "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Lists the cards that point to this master and are active and validated. Cards without a
    ''' client (codigo_cliente 0) are left out.
    ''' </summary>
    Public Function PortariaObterDependentesByCartaoMaster(ByVal cartaoMaster As Long) As List(Of GwOffice.Models.gw_portaria_cadastro)
        Try
            Dim dtPortaria As New DataTable

            Inicializar()

            dtPortaria = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_portaria_cadastro WHERE cartao_master=" & cartaoMaster & " and excluido=0 and validado=1 and bloqueado=0 and codigo_cliente>0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , "", "evrafen")

            Return utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_portaria_cadastro)(dtPortaria)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Clears the master link and also sets excluido=1 and validado=0. The card therefore drops out
    ''' of the dependent list and the table lookup above, since both filter on excluido=0 and
    ''' validado=1.
    ''' </summary>
    Public Function PortariaDesvincularDependente(ByVal cartao As Long) As Boolean
        Try
            Inicializar()

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_portaria_cadastro SET cartao_master=0, excluido=1, validado=0 WHERE numero_cartao=" & cartao & " and excluido=0 and validado=1 and bloqueado=0 and codigo_cliente>0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", , "", "evrafen")

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

#End Region

#Region "Pendura"

    ''' <summary>
    ''' Checks each client's total pendura against a limit and throws on the first client over it.
    ''' The limit used is the group limit if the client has a group and that limit is above zero;
    ''' otherwise the personal limit if above zero; otherwise the configured general limit if above
    ''' zero. If none of these is above zero, there is no check. When numeroCaixa is omitted, it is
    ''' 0.
    ''' </summary>
    Public Sub PenduraValidaLancamento(Optional ByVal numeroCaixa As Long = Nothing)
        Try
            Dim valorPendura As Decimal = 0
            Dim codigoCliente As Long = 0

            Inicializar()

            Dim dtLancamentoProduto As DataTable = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, numeroCaixa, AgrupamentoRecebimento.AGRUPADO, "")
            For cont = 0 To dtLancamentoProduto.Rows.Count - 1

                ' Only rows whose tipo is exactly PENDURA start a check; other payment types are
                ' ignored.
                If dtLancamentoProduto.Rows(cont).Item("tipo") = "PENDURA" Then
                    ' Reset for each grouped row, so each client's total is summed again from
                    ' scratch. A client who appears in more than one grouped row is checked more
                    ' than once.
                    valorPendura = 0

                    codigoCliente = dtLancamentoProduto.Rows(cont).Item("codigo_cliente")

                    ' Lists the individual (NORMAL) pendura payments of this client only, via the
                    ' extra filter. Their valor fields are added to get the amount under test.
                    Dim dtPendura As DataTable = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, "", True, numeroCaixa, AgrupamentoRecebimento.NORMAL, " and codigo_cliente='" & dtLancamentoProduto.Rows(cont).Item("codigo_cliente") & "' and tipo='PENDURA' ")
                    For cont1 = 0 To dtPendura.Rows.Count - 1
                        valorPendura = valorPendura + dtPendura.Rows(cont1).Item("valor")
                    Next

                    ' A client code of 0 or a total of zero skips the limit checks.
                    If codigoCliente > 0 And valorPendura > 0 Then
                        cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastro.Cliente.CodigoCliente = codigoCliente

                        If Not cadastro.Cliente.CarregaVariavelCliente() Then Throw New Exception("Cliente não encontrado no cadastro!")

                        ' The group limit wins even when the client also has a personal limit.
                        ' Only the summed value is compared with the limit; Saldo appears in the
                        ' message but is not part of the comparison.
                        If cadastro.Cliente.GrupoPendura <> "" And cadastro.Cliente.LimiteGrupoPendura > 0 Then
                            If valorPendura > cadastro.Cliente.LimiteGrupoPendura Then
                                Throw New Exception("O valor lançado é superior ao limite disponível da empresa:" & vbCrLf & "Valor R$ " & utilitarios.FormataMoedaBrasil(valorPendura, True, 2) & vbCrLf & "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf & "Limite Empresa R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimiteGrupoPendura, True, 2))
                            End If
                        Else
                            If cadastro.Cliente.LimitePendura > 0 Then
                                If valorPendura > cadastro.Cliente.LimitePendura Then
                                    Throw New Exception("O valor lançado é superior ao limite disponível:" & vbCrLf & "Valor R$ " & utilitarios.FormataMoedaBrasil(valorPendura, True, 2) & vbCrLf & "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf & "Limite Pessoal R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimitePendura, True, 2))
                                End If
                            Else
                                ' Example: personal limit 0, configured limit 200 and summed
                                ' pendura 250 means the message ending with "Limite Configurado R$
                                ' 200,00" is raised.
                                If configuracao.Geral.LimitePendura > 0 Then
                                    If valorPendura > configuracao.Geral.LimitePendura Then
                                        Throw New Exception("O valor lançado é superior ao limite disponível:" & vbCrLf & "Valor R$ " & utilitarios.FormataMoedaBrasil(valorPendura, True, 2) & vbCrLf & "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf & "Limite Configurado R$ " & utilitarios.FormataMoedaBrasil(configuracao.Geral.LimitePendura, True, 2))
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

End Class
