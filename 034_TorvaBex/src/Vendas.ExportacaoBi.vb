' Exports one store's business data for a single day into CSV files: product sales from the sales
' report, financial account entries and purchased product lines. ExportacaoBi queries each dataset
' in turn and hands the resulting table to a writer method, which places the file in a directory
' taken from configuration. The writers switch the licensed company data to the exported store
' while building rows, so that store's trade name, legal name and CNPJ appear on every line, and
' then switch back to the previous store. The BiArquivoAcumulado flag decides whether each run
' replaces its file or appends to a daily file that several stores share.
Imports System.IO

Partial Public Class Vendas


    ''' <summary>
    ''' Runs the sales, accounts and purchases exports in that fixed order for one store and one
    ''' calendar day. A failure in any stage stops the later stages.
    ''' </summary>
    Public Sub ExportacaoBi(idLoja As Long, dataBase As Date, Optional caracterSeparador As String = ";")
        Try
            Dim tabela As DataTable
            Dim conteudoArquivo = ""

            ' Day and month are not zero-padded, so store 12 on day 5 of month 3 produces
            ' "Vendas-12-5-3-" followed by the four-digit year and ".csv".
            Dim nomeArquivo = "Vendas-" & CStr(idLoja) & "-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"

            ' Must run before configuracao is read below, because the file naming depends on its
            ' settings.
            Inicializar()

            ' In accumulated mode the store id is left out of the name, so exports for different
            ' stores on the same day go to one file.
            If configuracao.Geral.BiArquivoAcumulado = True Then
                nomeArquivo = "Vendas-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"
            End If

            ' The report filter is set through shared properties before ProdutosVendidos is
            ' called. Start and end are both dataBase, which limits the result to that single day.
            Relatorios.VendasProdutos.IdLoja = CStr(idLoja)
            Relatorios.VendasProdutos.DataInicial = dataBase
            Relatorios.VendasProdutos.DataFinal = dataBase
            tabela = Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False, True, False, "", 0L, "")
            GeraArquivoBiVendas(idLoja, tabela, nomeArquivo)

            ' Matches data_lancamento exactly to the day, as formatted by FormataDataMysql. Rows
            ' flagged excluido are skipped.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_financeiro_contas where excluido=0 and idloja='" & CStr(idLoja) & "' and data_lancamento='" & utilitarios.FormataDataMysql(dataBase) & "' order by id asc", CType(0, CytaRio.TipoConexaoBancoDados), "", "evrafen")

            nomeArquivo = "Contas-" & CStr(idLoja) & "-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"

            If configuracao.Geral.BiArquivoAcumulado = True Then
                nomeArquivo = "Contas-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"
            End If

            GeraArquivoBiContas(idLoja, tabela, nomeArquivo)


            ' Builds the day's bounds by appending fixed times to the formatted date, giving an
            ' inclusive range from 00:00:00 to 23:59:59. Rows are ordered by incoming invoice so
            ' lines of the same invoice stay together.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 And idloja='" & CStr(idLoja) & "' and datahora_operacao>='" & utilitarios.FormataDataHoraMysql(CDate(utilitarios.FormataDataMysql(dataBase) & " 00:00:00")) & "' and datahora_operacao<='" & utilitarios.FormataDataHoraMysql(CDate(utilitarios.FormataDataMysql(dataBase) & " 23:59:59")) & "' order by identradanfe asc", CType(0, CytaRio.TipoConexaoBancoDados), "", "evrafen")

            nomeArquivo = "Compras-" & CStr(idLoja) & "-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"

            If configuracao.Geral.BiArquivoAcumulado = True Then
                nomeArquivo = "Compras-" & CStr(dataBase.Day) & "-" & CStr(dataBase.Month) & "-" & CStr(dataBase.Year) & ".csv"
            End If

            ' Of the three writers, only the purchases writer receives the caller's separator.
            GeraArquivoBiCompras(idLoja, tabela, nomeArquivo, caracterSeparador)

        Catch ex As Exception
            ' Rethrown to the caller. Files already written by earlier stages in this run stay on
            ' disk.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes purchase lines as separator-delimited text. While it builds the rows, the licensed
    ''' company data is switched to the given store.
    ''' </summary>
    Private Sub GeraArquivoBiCompras(idLoja As Long, dtDados As Data.DataTable, nomeArquivo As String, caracterSeparador As String)
        Dim idLojaOriginal As Long = 0

        Try
            Dim conteudoArquivo = ""


            Inicializar()

            ' Remembers the store whose company data is currently loaded, so it can be restored on
            ' both the normal and the exception path.
            idLojaOriginal = CLng(licenca.Cliente(0).DadosFiscais.IdLoja)

            ' Switches the company data so that the Fantasia, RazaoSocial and Cnpj values written
            ' on each row belong to the exported store.
            licenca.AlteraDadosEmpresa(CInt(idLoja))

            ' An empty directory setting aborts the export. Outside accumulated mode, an existing
            ' file with the same name is deleted so the run starts fresh. In accumulated mode it
            ' is kept and appended to below.
            If Not String.IsNullOrEmpty(configuracao.Geral.BiDiretorioCompras) = True Then
                If File.Exists(configuracao.Geral.BiDiretorioCompras & "\" & nomeArquivo) Then
                    If configuracao.Geral.BiArquivoAcumulado = False Then
                        File.Delete(configuracao.Geral.BiDiretorioCompras & "\" & nomeArquivo)
                    End If
                End If
            Else
                Throw New Exception("Diretório não informado!")
            End If

            ' Rows are joined with CR LF, but nothing is added after the last row, so the block
            ' has no trailing line break. An empty table leaves conteudoArquivo empty.
            For i As Long = 0 To dtDados.Rows.Count - 1
                ' Field order defines the CSV layout consumers rely on. Monetary values use 2
                ' decimals and quantity (qCom) uses 4. The product description is stripped of
                ' accents and CR LF pairs so it cannot split a row. data_base is reduced to its
                ' date part.
                conteudoArquivo += dtDados.Rows(i).Item("id") & caracterSeparador &
                                   dtDados.Rows(i).Item("idloja") & caracterSeparador &
                                       licenca.Cliente(0).DadosFiscais.Fantasia & caracterSeparador &
                                       licenca.Cliente(0).DadosFiscais.RazaoSocial & caracterSeparador &
                                       licenca.Cliente(0).DadosFiscais.Cnpj & caracterSeparador &
                                       dtDados.Rows(i).Item("identradanfe") & caracterSeparador &
                                       dtDados.Rows(i).Item("nfe_numero") & caracterSeparador &
                                       dtDados.Rows(i).Item("setor_estoque") & caracterSeparador &
                                       dtDados.Rows(i).Item("codigo_operador") & caracterSeparador &
                                       dtDados.Rows(i).Item("nome_operador") & caracterSeparador &
                                       CDate(dtDados.Rows(i).Item("data_base")).Date & caracterSeparador &
                                       dtDados.Rows(i).Item("datahora_operacao") & caracterSeparador &
                                       dtDados.Rows(i).Item("codigo_fornecedor") & caracterSeparador &
                                       dtDados.Rows(i).Item("fantasia") & caracterSeparador &
                                       dtDados.Rows(i).Item("fantasia") & caracterSeparador &
                                       dtDados.Rows(i).Item("codigo_produto") & caracterSeparador &
                                       utilitarios.RemoveAcentuacao(CStr(dtDados.Rows(i).Item("xprod")), False, True, 0L, False, True, False, False, False).Replace(vbCrLf, "") & caracterSeparador &
                                       dtDados.Rows(i).Item("grupo") & caracterSeparador &
                                       dtDados.Rows(i).Item("subgrupo1") & caracterSeparador &
                                       dtDados.Rows(i).Item("plano1") & caracterSeparador &
                                       dtDados.Rows(i).Item("plano2") & caracterSeparador &
                                       dtDados.Rows(i).Item("plano3") & caracterSeparador &
                                       dtDados.Rows(i).Item("plano4") & caracterSeparador &
                                       utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vUnCom")), 2, True) & caracterSeparador &
                                       utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("qCom")), 4, True) & caracterSeparador &
                                       dtDados.Rows(i).Item("uCom") & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("subtotal")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vOutro")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vDesc")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("valor_ipi")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("valor_st")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vSeg")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vFrete")), 2, True) & caracterSeparador &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("vProd")), 2, True) &
                                       IIf(i = dtDados.Rows.Count - 1, "", vbCrLf)

            Next

            ' Nothing is written for an empty table. Outside accumulated mode the old file was
            ' already deleted, so no file exists for that day.
            If Not String.IsNullOrEmpty(conteudoArquivo) = True Then
                ' Because each block ends without a line break, appending to a non-empty file
                ' needs a leading CR LF. A file ending in "a;b" plus new rows "c;d" and "e;f"
                ' becomes three lines, not "a;bc;d".
                If File.Exists(configuracao.Geral.BiDiretorioCompras & "\" & nomeArquivo) AndAlso New FileInfo(configuracao.Geral.BiDiretorioCompras & "\" & nomeArquivo).Length > 0 Then conteudoArquivo = vbCrLf & conteudoArquivo
                File.AppendAllText(configuracao.Geral.BiDiretorioCompras & "\" & nomeArquivo, conteudoArquivo)
            End If

            ' Restores the previously loaded store so that later code sees its own company data
            ' again.
            licenca.AlteraDadosEmpresa(CInt(idLojaOriginal))
        Catch ex As Exception
            ' Restores the store before rethrowing, so a failed export does not leave the exported
            ' store's data loaded.
            licenca.AlteraDadosEmpresa(CInt(idLojaOriginal))
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes financial account entries in the same way as the purchases writer, but to
    ''' BiDiretorioContas and always with a semicolon separator.
    ''' </summary>
    Private Sub GeraArquivoBiContas(idLoja As Long, dtDados As Data.DataTable, nomeArquivo As String)
        Dim idLojaOriginal As Long = 0

        Try
            Dim conteudoArquivo = ""

            Inicializar()

            ' Saved here and restored on both exit paths, as in the purchases writer.
            idLojaOriginal = CLng(licenca.Cliente(0).DadosFiscais.IdLoja)

            licenca.AlteraDadosEmpresa(CInt(idLoja))

            ' A missing directory aborts the export. An existing file is removed only when files
            ' are not accumulated.
            If Not String.IsNullOrEmpty(configuracao.Geral.BiDiretorioContas) = True Then
                If File.Exists(configuracao.Geral.BiDiretorioContas & "\" & nomeArquivo) Then
                    If configuracao.Geral.BiArquivoAcumulado = False Then
                        File.Delete(configuracao.Geral.BiDiretorioContas & "\" & nomeArquivo)
                    End If
                End If
            Else
                Throw New Exception("Diretório não informado!")
            End If

            For i As Long = 0 To dtDados.Rows.Count - 1
                ' The notes field (obs) has accents and CR LF pairs removed to keep each entry on
                ' one line. The compensation timestamp is written as a date only, via
                ' FormataDataMysql. The other dates are written as returned by the query.
                conteudoArquivo += dtDados.Rows(i).Item("id") & ";" &
                                   dtDados.Rows(i).Item("idloja") & ";" &
                                       licenca.Cliente(0).DadosFiscais.Fantasia & ";" &
                                       licenca.Cliente(0).DadosFiscais.RazaoSocial & ";" &
                                       licenca.Cliente(0).DadosFiscais.Cnpj & ";" &
                                       dtDados.Rows(i).Item("codigo_operador") & ";" &
                                       dtDados.Rows(i).Item("nome_operador") & ";" &
                                       dtDados.Rows(i).Item("setor_financeiro") & ";" &
                                       dtDados.Rows(i).Item("codigo_credordevedor") & ";" &
                                       dtDados.Rows(i).Item("nome_fantasia") & ";" &
                                       dtDados.Rows(i).Item("sobrenome_razao") & ";" &
                                       dtDados.Rows(i).Item("plano1") & ";" &
                                       dtDados.Rows(i).Item("plano2") & ";" &
                                       dtDados.Rows(i).Item("plano3") & ";" &
                                       dtDados.Rows(i).Item("plano4") & ";" &
                                       dtDados.Rows(i).Item("banco") & ";" &
                                       utilitarios.RemoveAcentuacao(CStr(dtDados.Rows(i).Item("obs")), False, True, 0L, False, True, False, False, False).Replace(vbCrLf, "") & ";" &
                                       dtDados.Rows(i).Item("numero_documento") & ";" &
                                       dtDados.Rows(i).Item("codigo_barras") & ";" &
                                       utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("valor_bruto")), 2, True) & ";" &
                                       utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("desconto")), 2, True) & ";" &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("acrescimo")), 2, True) & ";" &
                                        utilitarios.FormataMoedaMysql(CDouble(dtDados.Rows(i).Item("liquido")), 2, True) & ";" &
                                       dtDados.Rows(i).Item("datahora_lancamento") & ";" &
                                       dtDados.Rows(i).Item("data_emissao") & ";" &
                                       dtDados.Rows(i).Item("data_vencimento") & ";" &
                                       dtDados.Rows(i).Item("compensado") & ";" &
                                       utilitarios.FormataDataMysql(CDate(dtDados.Rows(i).Item("datahora_compensado"))) &
                                       IIf(i = dtDados.Rows.Count - 1, "", vbCrLf)

            Next

            ' A day with no entries appends nothing. A leading CR LF is added only when the
            ' existing file already has content.
            If Not String.IsNullOrEmpty(conteudoArquivo) = True Then
                If File.Exists(configuracao.Geral.BiDiretorioContas & "\" & nomeArquivo) AndAlso New FileInfo(configuracao.Geral.BiDiretorioContas & "\" & nomeArquivo).Length > 0 Then conteudoArquivo = vbCrLf & conteudoArquivo
                File.AppendAllText(configuracao.Geral.BiDiretorioContas & "\" & nomeArquivo, conteudoArquivo)
            End If

            licenca.AlteraDadosEmpresa(CInt(idLojaOriginal))
        Catch ex As Exception
            ' Puts the original store back before rethrowing any error from the file or formatting
            ' steps.
            licenca.AlteraDadosEmpresa(CInt(idLojaOriginal))
            Throw ex
        End Try
    End Sub

End Class
