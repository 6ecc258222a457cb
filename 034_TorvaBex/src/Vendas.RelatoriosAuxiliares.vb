' Prints the point-of-sale's non-fiscal slips: order cancellation, table transfer, extra change
' and cash payment or withdrawal. It also soft-deletes a cash payment record. Each printing method
' follows the same path. It initializes, loads the license (the first two also load the
' configuration), queries a local MySQL table filtered by the store's IdLoja and builds text with
' layout tags such as <e>, <ce> and </linha_simples>. It then adds that text to
' Me.Impressao.Conteudo as cls_impressao items and calls ImprimeDocumentoNaoFiscal. Conteudo is
' shared state that each printing method clears before filling, so two prints must not run
' interleaved on the same instance. Every error is rethrown as a plain Exception carrying only the
' original message.
Imports System.Data

Partial Public Class Vendas

#Region "RELATORIOS AUXILIARES VENDAS"
    ''' <summary>
    ''' Returns True when the slip is disabled in configuration, when no matching unprinted rows
    ''' exist, or after printing. It throws when the license or configuration cannot be loaded or
    ''' when numeroPedido is not positive. The item area uses three columns of 7, 24 and 7
    ''' characters, 38 in all.
    ''' </summary>
    Public Function ImprimeComprovanteCancelamento(numeroPedido As Integer) As Boolean
        Try

            Me.Inicializar()
            Dim campos As String = ""
            Dim dados As String = ""
            Dim rodape As String = ""
            Dim adicionais As String = ""
            Dim total As Double = 0

            Dim vDtsPedidos As New DataTable

            If Me.licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter dados da Licença!")
            End If
            If Me.configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível obter configurações do sistema!")
            End If
            If numeroPedido <= 0 Then
                Throw New Exception("Número do pedido não informado!")
            End If
            ' The buffer is cleared before the configuration check, so a disabled slip still
            ' leaves Conteudo empty.
            Me.Impressao.Conteudo.Clear()

            If Me.configuracao.Geral.ImprimirComprovanteCancelamentoTransferencia = False Then
                Return True
            End If

            ' Only rows not yet printed (impressao_excluido_caixa=0) are selected. Once the slip
            ' is sent they are flagged, so a second call for the same order prints nothing.
            vDtsPedidos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_pedido='" & numeroPedido & "' AND excluido=1 AND pedido_finalizado=1 and imprimir_cancelamento=1 and impressao_excluido_caixa=0", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If vDtsPedidos.Rows.Count > 0 Then
                ' Header values come from the first fetched row only, because all rows of the
                ' order share them.
                campos = "<e>CANCELAMENTO</e>" & vbNewLine

                ' The identifier line depends on the current module. MESA prints "Mesa:" and
                ' CARTAO prints "Cartão:", both from the same mesa column. DELIVERY prints the
                ' order number, and any other module adds no identifier line.
                If Not Me.LancamentoDados.Modulo = ModuloSistema.MESA Then
                    If Me.LancamentoDados.Modulo = ModuloSistema.CARTAO Then
                        campos += ("Cartão: " & vDtsPedidos.Rows(0).Item("mesa")) & vbNewLine
                    ElseIf Me.LancamentoDados.Modulo = ModuloSistema.DELIVERY Then
                        campos += ("Nº Pedido: " & vDtsPedidos.Rows(0).Item("numero_pedido")) & vbNewLine
                    End If
                Else
                    campos += ("Mesa: " & vDtsPedidos.Rows(0).Item("mesa")) & vbNewLine
                End If


                campos += ("Op cx: " & vDtsPedidos.Rows(0).Item("nome_operador_exclusao")) & vbNewLine
                campos += ("Atendente: " & vDtsPedidos.Rows(0).Item("nome_atendente")) & vbNewLine
                campos += ("Gerente: " & vDtsPedidos.Rows(0).Item("nome_gerente_exclusao")) & vbNewLine
                campos += ("Data: " & vDtsPedidos.Rows(0).Item("datahora_exclusao")) & vbNewLine
                campos += "N.Caixa: " & licenca.Cliente(0).DadosFiscais.NumeroCaixa & vbNewLine
                campos += ("Motivo: " & vDtsPedidos.Rows(0).Item("motivo_exclusao")) & vbNewLine

                campos = campos + "</linha_simples>" & vbNewLine

                campos = campos + vbNewLine

                ' The header matches the item layout. "Cod." is padded to 7, "Descricao" is padded
                ' to 24, and "Qtd." is right-aligned in 7, for example "Cod.   " followed by
                ' "Descricao" plus 15 spaces.
                campos = campos + "Cod." + Space(7 - Len("Cod.")) + "Descricao" + Space(24 - Len("Descricao")) + Space(7 - Len("Qtd.")) + "Qtd." + vbNewLine

                If vDtsPedidos.Rows.Count > 0 Then
                    Dim prod() As DataRow
                    For i As Integer = 0 To vDtsPedidos.Rows.Count - 1
                        ' A row with a positive principal_id is a main item. Select gathers the
                        ' rows whose montagem_id, obrigatorio_id or adicionais_id equal that id;
                        ' these are its components, printed beneath it.
                        If vDtsPedidos.Rows(i).Item("principal_id") > 0 Then
                            prod = vDtsPedidos.Select("montagem_id=" & vDtsPedidos.Rows(i).Item("principal_id") & " or obrigatorio_id=" & vDtsPedidos.Rows(i).Item("principal_id") & " or adicionais_id=" & vDtsPedidos.Rows(i).Item("principal_id"))
                            If Not prod Is Nothing Then
                                adicionais = ""
                                ' The main item line keeps at most 6 characters of the code,
                                ' padded to 7, and 23 of the description, padded to 24. The
                                ' quantity, cut to 6 characters, is right-aligned in 7. Code "123"
                                ' with quantity "2" becomes "123" plus 4 spaces, the description,
                                ' then 6 spaces and "2". Every field keeps at least one separating
                                ' space.
                                dados = dados &
                                    Mid(vDtsPedidos.Rows(i).Item("codigo_produto").ToString, 1, 6) & Space(7 - Len(Mid(vDtsPedidos.Rows(i).Item("codigo_produto").ToString, 1, 6))) &
                                    Mid(vDtsPedidos.Rows(i).Item("descricao_produto").ToString, 1, 23) & Space(24 - Len(Mid(vDtsPedidos.Rows(i).Item("descricao_produto").ToString, 1, 23))) &
                                    Space(7 - Len(Mid(vDtsPedidos.Rows(i).Item("quantidade").ToString, 1, 6))) & Mid(vDtsPedidos.Rows(i).Item("quantidade").ToString, 1, 6) &
                                    vbNewLine
                                For Each p In prod
                                    ' A component line starts with 7 spaces and ">>>", filling 10
                                    ' columns. The description is cut to 20 characters and padded
                                    ' to 21, and the quantity is right-aligned in 7. The line
                                    ' totals 38 columns, so it stays under the same header.
                                    adicionais = adicionais & Space(10 - Len(Mid(">>>", 1, 9))) & ">>>" &
                                        Mid(p.Item("descricao_produto").ToString, 1, 20) & Space(21 - Len(Mid(p.Item("descricao_produto").ToString, 1, 20))) &
                                        Space(7 - Len(Mid(p.Item("quantidade").ToString, 1, 6))) & p.Item("quantidade").ToString &
                                        vbNewLine
                                Next
                                ' adicionais is reset for each main item, so components are
                                ' appended only under their own parent.
                                dados = dados + adicionais
                            End If
                        ElseIf vDtsPedidos.Rows(i).Item("montagem_id") = 0 And vDtsPedidos.Rows(i).Item("obrigatorio_id") = 0 And vDtsPedidos.Rows(i).Item("adicionais_id") = 0 Then
                            dados = dados &
                                        Mid(vDtsPedidos.Rows(i).Item("codigo_produto").ToString, 1, 6) & Space(7 - Len(Mid(vDtsPedidos.Rows(i).Item("codigo_produto").ToString, 1, 6))) &
                                        Mid(vDtsPedidos.Rows(i).Item("descricao_produto").ToString, 1, 23) & Space(24 - Len(Mid(vDtsPedidos.Rows(i).Item("descricao_produto").ToString, 1, 23))) &
                                        Space(7 - Len(Mid(vDtsPedidos.Rows(i).Item("quantidade").ToString, 1, 6))) & Mid(vDtsPedidos.Rows(i).Item("quantidade").ToString, 1, 6) &
                                        vbNewLine
                        End If
                    Next
                End If
                ' The footer holds one signature line and, only when ObterVersaoSistema succeeds,
                ' the full system version wrapped in <n>.
                rodape = vbNewLine
                rodape += "ASS: ______________________________" & vbNewLine
                rodape += vbNewLine

                If utilitarios.ObterVersaoSistema = True Then
                    rodape = rodape + "<n>" & utilitarios.VersaoSistemaCompleto + "</n>"
                End If

                ' The three blocks go in print order: header, items, footer.
                Me.Impressao.Conteudo.Add(New cls_impressao(campos))
                Me.Impressao.Conteudo.Add(New cls_impressao(dados))
                Me.Impressao.Conteudo.Add(New cls_impressao(rodape))

                Me.Impressao.ImprimeDocumentoNaoFiscal(Me.fiscal, VesaoSistemaEnum.NOVO, "", 0)
                ' Every fetched row is flagged, add-ons included, only after the slip is sent at
                ' ImprimeDocumentoNaoFiscal. If printing fails, the rows can be selected again.
                For i As Integer = 0 To vDtsPedidos.Rows.Count - 1
                    ' One UPDATE is issued per fetched row, keyed by its id.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set impressao_excluido_caixa=1 where id='" & vDtsPedidos.Rows(i).Item("id") & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
                Next
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        ' Also reached when the query returned no rows, so True does not by itself mean that a
        ' slip was printed.
        Return True
    End Function

    ''' <summary>
    ''' Follows the same validation and printing path as the cancellation slip, but reads unprinted
    ''' rows (impressa=0) of gw_trans_mesas. It adds a total column, so the item lines use widths 7,
    ''' 27, 7 and 7, 48 columns in all.
    ''' </summary>
    Public Function ImprimeComprovanteTransferencia(numeroTransferencia As Integer) As Boolean
        Try

            Me.Inicializar()
            Dim campos As String = ""
            Dim dados As String = ""
            Dim rodape As String = ""
            Dim adicionais As String = ""
            Dim total As Double = 0

            Dim qtd As String = ""
            Dim vDtsTrans As New DataTable
            Dim itens As New DataTable
            Dim prod() As DataRow

            If Me.licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter dados da Licença!")
            End If
            If Me.configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível obter configurações do sistema!")
            End If
            If numeroTransferencia <= 0 Then
                Throw New Exception("Número do pedido não informado!")
            End If
            Me.Impressao.Conteudo.Clear()

            If Me.configuracao.Geral.ImprimirComprovanteDeTransferencia = False Then
                Return True
            End If

            vDtsTrans = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_trans_mesas WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND numero_trans='" & numeroTransferencia & "' AND impressa=0", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            If vDtsTrans.Rows.Count > 0 Then

                campos = "<e>TRANSFERENCIA</e>" & vbNewLine
                campos += ("Op cx: " & vDtsTrans.Rows(0).Item("nome_operador")) & vbNewLine
                ' The manager name comes from LancamentoDados rather than from the transfer row,
                ' so it must be set before this call. Modulo.ToString labels the origin and
                ' destination with the enum member's name.
                campos += "Gerente: " & Me.LancamentoDados.NomeGerente & vbNewLine
                campos += ("Data: " & vDtsTrans.Rows(0).Item("datahora")) & vbNewLine
                campos += ("N.Caixa: " & vDtsTrans.Rows(0).Item("numero_caixa")) & vbNewLine
                campos += Me.LancamentoDados.Modulo.ToString & " Origem: <e>" & vDtsTrans.Rows(0).Item("mesa_origem") & "</e>" & vbNewLine
                campos += Me.LancamentoDados.Modulo.ToString & " Destino: <e>" & vDtsTrans.Rows(0).Item("mesa_destino") & "</e>" & vbNewLine

                campos = campos + "</linha_simples>" & vbNewLine

                campos = campos + vbNewLine

                ' The header is "Cod." padded to 7, "Descricao" padded to 27, then "Qtd." and
                ' "Total", each right-aligned in 7 columns.
                campos = campos + "Cod." + Space(7 - Len("Cod.")) + "Descricao" + Space(27 - Len("Descricao")) + Space(7 - Len("Qtd.")) + "Qtd." + Space(7 - Len("Total")) + "Total" + vbNewLine

                If vDtsTrans.Rows.Count > 0 Then

                    For i As Integer = 0 To vDtsTrans.Rows.Count - 1
                        If vDtsTrans.Rows(i).Item("principal_id") > 0 Then
                            prod = vDtsTrans.Select("montagem_id=" & vDtsTrans.Rows(i).Item("principal_id").ToString & " or obrigatorio_id=" & vDtsTrans.Rows(i).Item("principal_id").ToString & " or adicionais_id=" & vDtsTrans.Rows(i).Item("principal_id").ToString)
                            If Not prod Is Nothing Then
                                adicionais = ""
                                ' A main item's total starts at its own total_com_servico, and
                                ' each component's value is added inside the loop. For example, a
                                ' parent at 20.00 with components at 3.50 and 1.50 prints 25.00,
                                ' while the component lines show no value.
                                total = vDtsTrans.Rows(i).Item("total_com_servico")
                                For Each p In prod
                                    ' A component line uses a 10-column ">>>" indent, a
                                    ' 23-character description padded to 24 and a quantity
                                    ' right-aligned in 7. It ends with 7 blank columns under
                                    ' Total.
                                    adicionais = adicionais & Space(10 - Len(Mid(">>>", 1, 9))) & ">>>" &
                                        Mid(p.Item("descricao_produto").ToString, 1, 23) & Space(24 - Len(Mid(p.Item("descricao_produto").ToString, 1, 23))) &
                                        Space(7 - Len(Mid(p.Item("qtd").ToString, 1, 6))) & Mid(p.Item("qtd").ToString, 1, 6) & Space(7) &
                                        vbNewLine
                                    total += CDbl(p.Item("total_com_servico"))
                                Next
                                ' The main line is written after its components are summed, so it
                                ' carries the combined total. The string returned by
                                ' FormataMoedaBrasil is cut to its first 6 characters and
                                ' right-aligned in 7.
                                dados = dados &
                                    Mid(vDtsTrans.Rows(i).Item("codigo_produto").ToString, 1, 6) & Space(7 - Len(Mid(vDtsTrans.Rows(i).Item("codigo_produto").ToString, 1, 6))) &
                                    Mid(vDtsTrans.Rows(i).Item("descricao_produto").ToString, 1, 26) & Space(27 - Len(Mid(vDtsTrans.Rows(i).Item("descricao_produto").ToString, 1, 26))) &
                                    Space(7 - Len(Mid(vDtsTrans.Rows(i).Item("qtd").ToString, 1, 6))) & Mid(vDtsTrans.Rows(i).Item("qtd").ToString, 1, 6) &
                                    Space(7 - Len(Mid(utilitarios.FormataMoedaBrasil(total, True, 2), 1, 6))) & Mid(utilitarios.FormataMoedaBrasil(total.ToString, True, 2), 1, 6) &
                                    vbNewLine
                                dados = dados + adicionais
                            End If
                        ElseIf vDtsTrans.Rows(i).Item("principal_id") = 0 And vDtsTrans.Rows(i).Item("montagem_id") = 0 And vDtsTrans.Rows(i).Item("obrigatorio_id") = 0 And vDtsTrans.Rows(i).Item("adicionais_id") = 0 Then
                            dados = dados &
                                        Mid(vDtsTrans.Rows(i).Item("codigo_produto").ToString, 1, 6) & Space(7 - Len(Mid(vDtsTrans.Rows(i).Item("codigo_produto").ToString, 1, 6))) &
                                        Mid(vDtsTrans.Rows(i).Item("descricao_produto").ToString, 1, 26) & Space(27 - Len(Mid(vDtsTrans.Rows(i).Item("descricao_produto").ToString, 1, 26))) &
                                        Space(7 - Len(Mid(vDtsTrans.Rows(i).Item("qtd").ToString, 1, 6))) & Mid(vDtsTrans.Rows(i).Item("qtd").ToString, 1, 6) &
                                        Space(7 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(vDtsTrans.Rows(i).Item("total_com_servico").ToString), True, 2), 1, 6))) & Mid(utilitarios.FormataMoedaBrasil(CDec(vDtsTrans.Rows(i).Item("total_com_servico").ToString), True, 2), 1, 6) &
                                        vbNewLine
                        End If
                    Next
                End If

                ' The transfer footer has two signature lines, one for the cashier and one for the
                ' manager, followed by the optional version.
                rodape = vbNewLine
                rodape += "ASS Caixa:_____________________________________" & vbNewLine
                rodape += vbNewLine
                rodape += "ASS Gerente:___________________________________" & vbNewLine
                rodape += vbNewLine

                If utilitarios.ObterVersaoSistema = True Then
                    rodape = rodape + "<n>" & utilitarios.VersaoSistemaCompleto + "</n>"
                End If

                Me.Impressao.Conteudo.Add(New cls_impressao(campos))
                Me.Impressao.Conteudo.Add(New cls_impressao(dados))
                Me.Impressao.Conteudo.Add(New cls_impressao(rodape))

                ' The transfer number from the first row is passed to the print call; the other
                ' slips pass 0.
                Me.Impressao.ImprimeDocumentoNaoFiscal(Me.fiscal, VesaoSistemaEnum.NOVO, "", vDtsTrans.Rows(0).Item("numero_trans"))

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Prints the newest open extra-change entry (fechado=0, excluido=0) for this store and cash
    ''' register. ORDER BY id DESC with LIMIT 0,01 returns at most the single highest id. When
    ''' nothing matches, nothing is printed and True is still returned.
    ''' </summary>
    Public Function ImprimeTrocoExtra() As Boolean
        Try
            Inicializar()
            Dim vDtsTroco As New DataTable
            Dim vDados As String = ""

            Me.Impressao.Conteudo.Clear()

            If Not Me.licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter versão do sistema!")
            End If
            ' The result is ignored; VersaoSistemaCompleto is appended below without the <n> tags
            ' that the other footers use.
            Me.utilitarios.ObterVersaoSistema()

            vDtsTroco = Me.utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_troco_extra WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND fechado=0 AND excluido=0 AND numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' ORDER BY id DESC LIMIT 0,01", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            If vDtsTroco.Rows.Count > 0 Then
                ' The title, date and store trade name are centered with <ce>, and the operation
                ' label is always the fixed text "INCLUSÃO".
                vDados = "<ce><e>Troco Extra</e></ce>" & vbCrLf
                vDados = vDados & "<ce>" & vDtsTroco.Rows(0).Item("datahora").ToString & "</ce>" & vbCrLf
                vDados = vDados & "<ce>" & Me.licenca.Cliente(0).DadosFiscais.Fantasia & "</ce>" & vbCrLf
                vDados = vDados & "</linha_simples>" & vbNewLine
                vDados = vDados & "Operador: " & vDtsTroco.Rows(0).Item("nome_operador").ToString & vbCrLf
                vDados = vDados & "Gerente: " & vDtsTroco.Rows(0).Item("nome_gerente").ToString & vbCrLf
                vDados = vDados & "Operação: INCLUSÃO" & vbCrLf
                vDados = vDados & vbCrLf
                ' valor is converted with CDec before formatting, so a value that cannot be
                ' converted raises an error, which is rethrown.
                vDados = vDados & "<ce>Valor: " & Me.utilitarios.FormataMoedaBrasil(CDec(vDtsTroco.Rows(0).Item("valor")), True, 2) & "</ce>" & vbCrLf
                vDados = vDados & "</linha_simples>" & vbNewLine
                vDados = vDados & Me.utilitarios.VersaoSistemaCompleto

                Me.Impressao.Conteudo.Add(New cls_impressao(vDados))
                Me.Impressao.ImprimeDocumentoNaoFiscal(Me.fiscal, VesaoSistemaEnum.NOVO, "", 0)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns False when no non-deleted record with this id exists for the store. In that case
    ''' Conteudo is not cleared and nothing prints. When the record exists, each line is added as
    ''' its own cls_impressao item, and the print time comes from Date.Now. Unlike the slips above,
    ''' this method does not load the configuration.
    ''' </summary>
    Public Function PagamentoRetiradaImprimir(idRegistro As Integer) As Boolean
        Try
            Me.Inicializar()
            Dim vDados As New DataTable

            If Me.licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            ' Only records with excluido=0 are found, so a record deleted by
            ' PagamentoRetiradaExclusao can no longer be printed.
            vDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_pagamento_caixa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id='" & idRegistro & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")
            If vDados.Rows.Count > 0 Then
                Me.Impressao.Conteudo.Clear()
                Me.Impressao.Conteudo.Add(New cls_impressao("<e>" & vDados.Rows(0).Item("setor") & "</e>"))
                Me.Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & vDados.Rows(0).Item("datahora")))
                Me.Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & Date.Now))
                Me.Impressao.Conteudo.Add(New cls_impressao("Operador: " & vDados.Rows(0).Item("nome_operador")))
                Me.Impressao.Conteudo.Add(New cls_impressao("Motivo: " & vDados.Rows(0).Item("descricao")))
                Me.Impressao.Conteudo.Add(New cls_impressao("Valor<e>: " & Me.utilitarios.FormataMoedaBrasil(CDec(vDados.Rows(0).Item("valor")), True, 2) & "</e>"))
                Me.Impressao.ImprimeDocumentoNaoFiscal(Me.fiscal, VesaoSistemaEnum.NOVO, "", 0)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks a cash payment record as deleted instead of removing it. It stamps the operator of the
    ''' currently open cash register and the MySQL-format current time. The register must be open,
    ''' because VerificaCaixaAberto supplies CodigoOperadorAbertura and
    ''' NomeCompletoOperadorAbertura.
    ''' </summary>
    Public Function PagamentoRetiradaExclusao(idCancelamento As Integer) As Boolean
        Try
            Me.Inicializar()
            If Me.licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If Me.Abertura.VerificaCaixaAberto(0) = False Then
                Throw New Exception("Nao foi possível carregar os dados do caixa!")
            End If

            ' The operator name is escaped for the SQL literal by doubling each backslash and each
            ' single quote. True is returned without checking whether any row matched
            ' idCancelamento.
            Me.utilitarios.RealizaConecaoMysqlDataTable("update gw_pagamento_caixa set excluido=1,codigo_operador='" & Me.Abertura.CodigoOperadorAbertura & "',nome_operador='" & Replace(Replace(Me.Abertura.NomeCompletoOperadorAbertura, "\", "\\"), "'", "''") & "',datahora_excluido='" & Me.utilitarios.ObterDataHoraPadraoMysql & "' where id='" & idCancelamento & "'", CytaRio.TipoConexaoBancoDados.Local, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
