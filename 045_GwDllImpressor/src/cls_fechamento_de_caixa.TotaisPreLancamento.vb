' Computes the totals for closing a store's cash register and writes part of the printable closing
' text. Most methods check `_idLoja` and `_numeroFechamento`, run one aggregate query on the local
' MySQL database and return 0 when no row or a NULL sum comes back. `TotalRecebimentoSistema`
' appends lines to `_conteudoFechamento` and reads the fields `_repiqueManual`, `_pagamentos`,
' `_retiradas`, `_pendurasRealizadas` and `_cortesias`, so these must already hold their values;
' `TotalPagamentoRetirada` fills two of them. The pre-closing methods list, insert or update, and
' delete the rows a cashier records in `gw_prefechamento`. Every caught error is thrown again as a
' new Exception that carries only the original message.
Imports CytaRio.Funcoes
Partial Public Class cls_fechamento_de_caixa
#Region "Funçoes que carregam valores"
    ''' <summary>
    ''' Appends the "Faturamento Sistema" section to `_conteudoFechamento` and returns the net
    ''' revenue. It sums the settled entries (`baixa=1`) per description, adds the manual tip, then
    ''' subtracts payments, withdrawals, tabs and courtesies from the fields filled beforehand.
    ''' </summary>
    Public Function TotalRecebimentoSistema() As Decimal
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If

            Dim totalFormas, totalGeral As Decimal
            totalFormas = 0 : totalGeral = 0
            Dim qtdEspaco, qtdTraco0, qtdTraco1, cont, cont2 As Integer
            Dim dt As New DataTable
            cont = 0 : cont2 = 0 : qtdEspaco = 0
            ' Text is appended, never reset here, so this section lands after whatever the report
            ' already holds; `<e>` and the `</linha_...>` tokens are markup passed on to the
            ' printer layer.
            Me._conteudoFechamento &= "<e>Faturamento Sistema</e></ce>" & vbNewLine
            Me._conteudoFechamento &= "Todo recebimento ocorrido no" & vbNewLine
            Me._conteudoFechamento &= "momento da baixa da conta" & vbNewLine


            ' Grouping by description gives one row per description with its total, ordered from
            ' the smallest value up. An empty result skips the whole table and returns 0 below.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor,descricao from gw_caixa_detalha_acumulado where excluido=0 And idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "' and baixa=1 group by descricao order by valor asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


            If (dt.Rows.Count > 0) Then
                ' Header layout: the value sits in a 12-character right-hand column and the rest
                ' of the printer width goes to the description. With `_qtdColunasImpressora` = 48,
                ' qtdTraco0 = 12 - 9 = 3 and qtdEspaco = 48 - 12 - 5 = 31, so "Descrição" + 34
                ' spaces + "Valor" fills exactly 48 characters.
                qtdTraco0 = 12 - Microsoft.VisualBasic.Len("Descrição")
                qtdEspaco = Me._qtdColunasImpressora - 12 - Microsoft.VisualBasic.Len("Valor")
                Me._conteudoFechamento &= "Descrição" & Space(qtdEspaco + qtdTraco0) & "Valor" & vbNewLine
                For cont2 = 0 To dt.Rows.Count - 1
                    If Not IsDBNull(dt.Rows(cont2).Item("valor")) Then
                        ' Per-row padding: the description is cut to width - 12 characters, and
                        ' the value is padded within 12 characters. With width 48, "DINHEIRO" (8
                        ' chars) and a formatted value of 8 chars: qtdEspaco = 36 - 8 = 28,
                        ' qtdTraco0 = 12 - 8 = 4, giving 8 + 32 + 8 = 48 characters.
                        qtdTraco0 = 12 - Microsoft.VisualBasic.Len(utilitarios.FormataMoedaBrasil(dt.Rows(cont2).Item("valor"), True, 2))
                        qtdEspaco = (Me._qtdColunasImpressora - 12) - Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Mid(dt.Rows(cont2).Item("descricao"), 1, Me._qtdColunasImpressora - 12))

                        ' Both pads are kept at least 1 so label and value never touch. A value
                        ' longer than 12 characters therefore pushes the line past the printer
                        ' width rather than overlapping the text.
                        If Not qtdTraco0 > 0 Then
                            qtdTraco0 = 1
                        End If

                        If Not qtdEspaco > 0 Then
                            qtdEspaco = 1
                        End If

                        Me._conteudoFechamento &= Microsoft.VisualBasic.Mid(dt.Rows(cont2).Item("descricao"), 1, Me._qtdColunasImpressora - 12) & Space(qtdEspaco + qtdTraco0) & utilitarios.FormataMoedaBrasil(dt.Rows(cont2).Item("valor"), True, 2) & vbNewLine
                        Me._conteudoFechamento &= "</linha_simples>" & vbNewLine
                        ' Only rows whose sum is not NULL enter the gross total, matching the rows
                        ' that were printed.
                        totalGeral = totalGeral + CDec(dt.Rows(cont2).Item("valor"))
                    End If
                Next

                ' `ObterEspacamentoEsquerdaCaixaAlta` returns how many spaces go between the label
                ' and the value. Every summary line below uses it instead of the manual column
                ' arithmetic above.
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("REPIQUE MANUAL", utilitarios.FormataMoedaBrasil(_repiqueManual, True, 2), False, False)
                Me._conteudoFechamento &= "REPIQUE MANUAL" & Space(qtdTraco0) & utilitarios.FormataMoedaBrasil(_repiqueManual, True, 2) & vbNewLine
                ' The manual tip counts toward gross revenue. Example: rows of 100,00 and 50,00
                ' plus a manual tip of 10,00 give "Faturamento Bruto" 160,00.
                totalGeral = totalGeral + _repiqueManual
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta(" ", "--------------------", False, False)
                Me._conteudoFechamento &= " " & Space(qtdTraco0) & "--------------------" & vbNewLine

                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Faturamento Bruto", utilitarios.FormataMoedaBrasil(totalGeral, True, 2), True, False)
                Me._conteudoFechamento &= "Faturamento Bruto" & Space(qtdTraco0) & "<e>" & utilitarios.FormataMoedaBrasil(totalGeral, True, 2) & "</e>" & vbNewLine

                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Pagamento(-)", utilitarios.FormataMoedaBrasil(_pagamentos, True, 2), False, False)
                Me._conteudoFechamento &= "Pagamento(-)" & Space(qtdTraco0) & utilitarios.FormataMoedaBrasil(_pagamentos, True, 2) & vbNewLine
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Retiradas(-)", utilitarios.FormataMoedaBrasil(_retiradas, True, 2), False, False)
                Me._conteudoFechamento &= "Retiradas(-)" & Space(qtdTraco0) & utilitarios.FormataMoedaBrasil(_retiradas, True, 2) & vbNewLine
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Penduras(-)", utilitarios.FormataMoedaBrasil(_pendurasRealizadas, True, 2), False, False)
                Me._conteudoFechamento &= "Penduras(-)" & Space(qtdTraco0) & utilitarios.FormataMoedaBrasil(_pendurasRealizadas, True, 2) & vbNewLine
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Cortesias(-)", utilitarios.FormataMoedaBrasil(_cortesias, True, 2), False, False)
                Me._conteudoFechamento &= "Cortesias(-)" & Space(qtdTraco0) & utilitarios.FormataMoedaBrasil(_cortesias, True, 2) & vbNewLine

                ' Net = gross minus the four deductions. Continuing the example with payments
                ' 20,00, withdrawals 5,00, tabs 15,00 and courtesies 0 gives 160 - 40 = 120,00,
                ' which is printed and returned.
                totalGeral = utilitarios.FormataMoedaBrasil(totalGeral - (_pagamentos + _retiradas + _cortesias + _pendurasRealizadas), True, 2)
                qtdTraco0 = ObterEspacamentoEsquerdaCaixaAlta("Faturamento Liquido", utilitarios.FormataMoedaBrasil(totalGeral, True, 2), True, False)
                Me._conteudoFechamento &= "Faturamento Liquido" & Space(qtdTraco0) & "<e>" & utilitarios.FormataMoedaBrasil(totalGeral, True, 2) & "</e>" & vbNewLine
                Me._conteudoFechamento &= "</linha_dupla>" & vbNewLine
                Return totalGeral
            Else
                ' With no settled entries the section still gets its closing double-line tag. The
                ' tip and deduction lines are not printed, and the result is 0.
                Me._conteudoFechamento &= "</linha_dupla>" & vbNewLine
                Return 0
            End If


        Catch ex As Exception
            ' Throwing a new Exception keeps the message but drops the original exception type and
            ' stack trace for callers.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads `_pagamentos` and `_retiradas` for the current closing from `gw_pagamento_caixa`. It
    ''' returns True when at least one sector row exists, and False otherwise, with both fields left
    ''' at zero.
    ''' </summary>
    Public Function TotalPagamentoRetirada() As Boolean
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If

            ' Resetting first keeps repeated calls from adding onto the previous results.
            _pagamentos = 0 : _retiradas = 0
            Dim dt As New DataTable
            Dim cont As Integer = 0
            ' In this table the closing number is matched against the `numero_abertura` column.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor,setor from gw_pagamento_caixa where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' group by setor", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


            If (dt.Rows.Count > 0) Then
                For cont = 0 To dt.Rows.Count - 1
                    If Not IsDBNull(dt.Rows(cont).Item("valor")) Then
                        Select Case dt.Rows(cont).Item("setor")
                            Case "RETIRADA"
                                _retiradas += CDec(dt.Rows(cont).Item("valor"))
                            Case "PAGAMENTO"
                                _pagamentos += CDec(dt.Rows(cont).Item("valor"))
                            ' Any sector other than "PAGAMENTO", including "RETIRADA", is added to
                            ' the withdrawals. Only "PAGAMENTO" rows feed `_pagamentos`.
                            Case Else
                                _retiradas += CDec(dt.Rows(cont).Item("valor"))
                        End Select

                    End If
                Next

                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the sum of `valor_cortesia` in `gw_cortesia` for the current store and closing. The
    ''' value is returned rather than stored in `_cortesias`.
    ''' </summary>
    Public Function TotalCortesia() As Decimal
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_cortesia) as valor from gw_cortesia where excluido=0 and idloja='" & _idLoja & "' and numero_fechamento='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            ' A SUM without GROUP BY returns one row even when nothing matches, with a NULL value.
            ' The DBNull check is therefore the branch that normally yields 0 for a closing
            ' without courtesies.
            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("valor")) Then
                    Return dt.Rows(0).Item("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the total of tabs opened in this closing (`tipo_operacao='VENDA'`) from
    ''' `gw_penduras`. `TotalCreditoPendura` reads the same table for 'CREDITO' rows.
    ''' </summary>
    Public Function TotalPenduraRealizada() As Decimal
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_pendura) as valor from gw_penduras where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and tipo_operacao='VENDA'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("valor")) Then
                    Return dt.Rows(0).Item("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums `gw_controle_repique` for the current closing. AUTOMATICO takes rows with `manual=0`,
    ''' MANUAL takes rows with `manual=1`, and TOTAL takes both. It does not check `_idLoja` or
    ''' `_numeroFechamento` first.
    ''' </summary>
    Public Function TotalRepique(ByVal setor As GwEnum.Enuns.SetorRepiqueEnum) As Decimal
        Try
            Dim dt As New DataTable
            Select Case setor
                Case GwEnum.Enuns.SetorRepiqueEnum.AUTOMATICO
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and manual=0", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case GwEnum.Enuns.SetorRepiqueEnum.MANUAL
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and manual=1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case GwEnum.Enuns.SetorRepiqueEnum.TOTAL
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as total from gw_controle_repique where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End Select


            ' If `setor` matches none of the three cases, `dt` stays the empty table created
            ' above, so the method returns 0 instead of failing.
            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("total")) Then
                    Return dt.Rows(0).Item("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums the service charge (`servico`) of settled sales in `gw_vendas_acumulado`. The default
    ''' MESA option counts the MESA and CARTAO modules, DELIVERY counts only that module, and
    ''' TOTAL_SEM_DELIVERY applies no module filter. Any other enum value leaves `dt` empty and
    ''' returns 0.
    ''' </summary>
    Public Function TotalServico(Optional ByVal moduloTaxa As GwEnum.Enuns.SetorComissaEnum = GwEnum.Enuns.SetorComissaEnum.MESA) As Decimal
        Try
            Dim dt As New DataTable
            Select Case moduloTaxa
                Case GwEnum.Enuns.SetorComissaEnum.TOTAL_SEM_DELIVERY
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(servico) as total from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case GwEnum.Enuns.SetorComissaEnum.MESA
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(servico) as total from gw_vendas_acumulado where excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='MESA' or (excluido=0 And idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='CARTAO')", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                Case GwEnum.Enuns.SetorComissaEnum.DELIVERY
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(servico) as total from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1 and modulo='DELIVERY'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End Select


            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("total")) Then
                    Return dt.Rows(0).Item("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the sum of `gw_penduras` rows with `tipo_operacao='CREDITO'` for the current
    ''' closing. It uses the same NULL-to-zero handling as the other single-sum methods.
    ''' </summary>
    Public Function TotalCreditoPendura() As Decimal
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_pendura) as valor from gw_penduras where excluido=0 and idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' and tipo_operacao='CREDITO'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("valor")) Then
                    Return dt.Rows(0).Item("valor")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills `_descontoManual` from the `desconto` column of settled sales (`baixa=1`) and assigns
    ''' `_descontosAutomatico` after a second query. It returns True whenever no exception occurs,
    ''' so the result carries no information about the amounts.
    ''' </summary>
    Public Function TotalDescontoRealizado() As Boolean
        Try
            If (_idLoja <= 0) Then
                Throw New Exception("Informe o id da loja!")
            End If
            If (_numeroFechamento <= 0) Then
                Throw New Exception("Informe o numero do fechamento!")
            End If

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(desconto) as valor from gw_vendas_acumulado where excluido=0 and baixa=1 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("valor")) Then
                    _descontoManual = dt.Rows(0).Item("valor")
                Else
                    _descontoManual = 0
                End If
            Else
                _descontoManual = 0
            End If

            ' This second query has no `baixa` filter, so it covers settled and unsettled sales
            ' alike.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(desconto_automatico) as valor from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")


            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("valor")) Then
                    _descontosAutomatico = 0
                Else
                    _descontosAutomatico = 0
                End If
            Else
                _descontosAutomatico = 0
            End If


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns subtotal plus surcharge of settled sales, leaving out the service charge that
    ''' `TotalServico` reports. It does not validate the store or closing fields.
    ''' </summary>
    Public Function TotalVendaBrutaSemServico() As Decimal
        Try

            Dim dt As New DataTable
            ' If either SUM is NULL, SQL addition makes the whole expression NULL, and the method
            ' then returns 0.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select (sum(subtotal) + sum(acrescimo)) as total from gw_vendas_acumulado where excluido=0 and idloja='" & _idLoja & "' and numero_abertura_caixa='" & _numeroFechamento & "' and baixa=1", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            If (dt.Rows.Count > 0) Then
                If Not IsDBNull(dt.Rows(0).Item("total")) Then
                    Return dt.Rows(0).Item("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the pre-closing entries one cashier recorded for a given closing. The closing and
    ''' cashier numbers come from the parameters, not from `_numeroFechamento`. Rows come back
    ''' ordered by id.
    ''' </summary>
    Public Function FechamentoCarregaListagemPreLancamento(ByVal numeroFechamento As Integer, numeroCaixa As Integer) As DataTable
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Numero da Empresa inválida!")
            End If
            If numeroFechamento <= 0 Then
                Throw New Exception("Numero do fechamento inválido!")
            End If
            If numeroCaixa <= 0 Then
                Throw New Exception("Numero do caixa inválido!")
            End If
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_prefechamento where idloja='" & Me._idLoja & "' and numero_fechamento='" & numeroFechamento & "' and numero_caixa='" & numeroCaixa & "' order by id asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one pre-closing row by its id alone, without checking store or closing. The result
    ''' is True even when no row had that id.
    ''' </summary>
    Public Function FechamentoPreExcluirPreFechamento(ByVal idLancamento As Integer) As Boolean
        Try
            If idLancamento <= 0 Then
                Throw New Exception("Id informado é inválido!")
            End If
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_prefechamento where id='" & idLancamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Records one payment-method amount a cashier counted during pre-closing. It keeps at most one
    ''' row per store, closing, payment id and cashier, first finding or creating that row and then
    ''' overwriting its details. Example: sending 50 and then 70 for the same payment leaves 70, not
    ''' 120.
    ''' </summary>
    Public Function FechamentoPreLancamento(ByVal numeroCaixa As Integer, ByVal idPagamento As Integer, ByVal descricaoPag As String, ByVal tipo As String, ByVal valor As Double, ByVal codigoOperador As Integer, ByVal nomeOperador As String, ByVal numeroFechamento As Integer) As Boolean
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If valor <= 0 Then
                Throw New Exception("Valor do pagamento inválido!")
            End If
            If idPagamento <= 0 Then
                Throw New Exception("Id do pagamento inválido!")
            End If
            If descricaoPag = "" Then
                Throw New Exception("Descrição do pagamento inválida!")
            End If
            If tipo = "" Then
                Throw New Exception("Tipo do pagamento inválida!")
            End If
            If codigoOperador <= 0 Then
                Throw New Exception("Código do operador inválido!")
            End If
            If nomeOperador = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If

            Dim _idLancamento As Integer = 0
            Dim dt As New DataTable

            ' The key lookup uses the `IdLoja` property, while the check above used the `_idLoja`
            ' field.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_prefechamento where idloja='" & IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and id_pag='" & idPagamento & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            If (dt.Rows.Count > 0) Then
                _idLancamento = dt.Rows(0).Item("id")
            Else
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_prefechamento (idloja,numero_fechamento,id_pag,numero_caixa) values ('" & IdLoja & "','" & numeroFechamento & "','" & idPagamento & "','" & numeroCaixa & "')", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                ' The insert returns no id, so the row is read back by the same key to obtain it.
                ' If it still cannot be found, the call fails with the message below.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_prefechamento where idloja='" & IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and id_pag='" & idPagamento & "' and numero_caixa='" & numeroCaixa & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
                If (dt.Rows.Count > 0) Then
                    _idLancamento = dt.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o valor lançado no pré-fechamento!")
                End If
            End If
            ' Free-text values have backslashes and single quotes doubled so they stay inside
            ' MySQL string literals. The amount passes through `FormataMoedaMysql` with 2
            ' decimals.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_prefechamento set descricao_pag='" & Replace(Replace(descricaoPag, "\", "\\"), "'", "''") & "',tipo_pag='" & Replace(Replace(tipo, "\", "\\"), "'", "''") & "',valor='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',codigo_operador='" & codigoOperador & "',nome_operador='" & Replace(Replace(nomeOperador, "\", "\\"), "'", "''") & "' where id='" & _idLancamento & "'", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the reconciliation entries the cashier recorded for the current closing, ordered by
    ''' payment description. The closing number is matched against `numero_abertura`.
    ''' </summary>
    Public Function CarregaPreConciliacaoLancadaPeloCaixa() As DataTable
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da Empresa não foi informado!")
            End If
            If Me._numeroFechamento <= 0 Then
                Throw New Exception("Numero do fechamento não foi informado!")
            End If
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_preconciliacao where idloja='" & _idLoja & "' and numero_abertura='" & _numeroFechamento & "' order by descricao_pag asc", CytaRio.TipoConexaoBancoDados.LOCAL, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region
End Class
